' STAND-IN for the CAD application ("AutoCAD.Application" ProgID), written for this project.
' Reads and writes the stand-in's own drawing file format (Documents.Open, Save, SaveAs, WBlock,
' InsertBlock/Import of a file). Any file name or extension (.dwg too) may hold it.
'
' FORMAT (plain text, UTF-8). One record per line: a keyword, then key=value pairs separated by
' spaces. A value with spaces is written in double quotes ("" inside quotes stands for one quote).
' Empty lines and lines starting with # are ignored; keywords and keys are case-insensitive;
' unknown keys are ignored. Numbers use "." for decimals. A point is x,y or x,y,z; a point list
' is x,y;x,y;... Angles are radians. Handles are hexadecimal; records without handle= get one.
'
' Tables and drawing data
'   LAYER name=Frames color=7 on=1 freeze=0 lock=0 plot=1 ltype=Continuous lw=-3
'   STYLE name=GOST font=isocpeur.ttf height=0 width=1
'   PROP key=Developer value="Ivanov"              custom property (SummaryInfo)
'   VAR name=LTSCALE value=1                       system variable
'   PAGESETUP name=A3 model=0 <plot settings>      named page setup (PlotConfiguration)
' Layouts and spaces
'   LAYOUT name=Layout1 tab=1 <plot settings>      paper layout (Model always exists, tab 0;
'                                                  LAYOUT name=Model sets its plot settings)
'   ACTIVE layout=Layout1                          active tab when opened (default Model)
'   SPACE name=Layout1                             later entities go to that layout (default Model)
'   BLOCK name=STAMP base=0,0 [xref=path]          block definition: entity lines up to ENDBLOCK
'   ENDBLOCK
'   Plot settings keys: device= media= (canonical name) style= plottype= (0 display, 1 extents,
'   4 window, 5 layout) rotation= (0..3) units= (0 inches, 1 mm) center=0/1 win=x1,y1;x2,y2
'   scale=num:den usestd=0/1 stdscale= origin=x,y lineweights=0/1 plotstyles=0/1 hidden=0/1
' Entities (common keys: handle= layer= color= ltype= lw= visible=0/1)
'   LWPOLYLINE closed=1 pts=0,0;420,0;420,297;0,297 [bulges=0;0;0;0] [plinegen=1]
'   POLYLINE closed=1 [is3d=1] pts=0,0,0;10,0,0;...
'   LINE p1=0,0 p2=10,0
'   CIRCLE center=0,0 r=5
'   TEXT pt=10,10 h=2.5 [rot=0] [align=0] [style=Standard] [width=1] text="Sheet 1"
'   MTEXT pt=10,10 h=2.5 [w=50] [attach=1] [rot=0] [style=..] text="first\Psecond"
'   ATTDEF tag=NAME pt=.. h=.. [constant=1] [invisible=1] [align=0] text=default
'   INSERT name=STAMP pt=235,0 [sx=1] [sy=1] [sz=1] [rot=0] [effname=..] [dynamic=1]
'   ATTRIB tag=NAME pt=.. h=.. [invisible=1] [align=0] text=value      attribute of the INSERT above
'   TABLE pt=x,y rowh=8;8;8 colw=30;40 [style=Standard]                pt = top-left corner
'   CELL row=0 col=1 text=...                                          cell of the TABLE above
'   VIEWPORT center=x,y w=.. h=.. [on=1] [scale=1]
'   IMAGE pt=x,y w=.. h=.. [rot=0]
'   ENTITY type=ACAD_PROXY_ENTITY objectname=AcDbProxyEntity [closed=1] pts=..   any other kind
'   XDATA app=REVERSFORMAT 1000=text 1070=5        extended data of the entity or page setup above
'   DXF code=301 value=Sheet                        extra group value of the entity above (filters)
'
' Example: two A3 frames in model space, the first with a title-block text, the second with a
' title block inserted as a block with attributes:
'   LAYER name=Frames
'   BLOCK name=STAMP base=0,0
'   LWPOLYLINE closed=1 pts=0,0;185,0;185,55;0,55
'   ATTDEF tag=NAME pt=70,30 h=5 text=""
'   ENDBLOCK
'   SPACE name=Model
'   LWPOLYLINE handle=1A layer=Frames closed=1 pts=0,0;420,0;420,297;0,297
'   TEXT handle=1B pt=300,30 h=5 text="Plan of floor 1"
'   LWPOLYLINE handle=2A layer=Frames closed=1 pts=500,0;920,0;920,297;500,297
'   INSERT handle=2B name=STAMP pt=735,0
'   ATTRIB tag=NAME pt=805,30 h=5 text="Plan of floor 2"
Imports System.Collections.Generic
Imports System.Text

Namespace CadStandIn

    Friend Module CadFile

        ''' <summary>key=value pairs of one line, in order (keys lower-case).</summary>
        Friend Function Tokens(line As String, ByRef keyword As String) As List(Of KeyValuePair(Of String, String))
            Dim res As New List(Of KeyValuePair(Of String, String))
            Dim i As Integer = 0
            Dim n = line.Length
            While i < n AndAlso Char.IsWhiteSpace(line(i)) : i += 1 : End While
            Dim st = i
            While i < n AndAlso Not Char.IsWhiteSpace(line(i)) : i += 1 : End While
            keyword = line.Substring(st, i - st).ToUpperInvariant()
            While i < n
                While i < n AndAlso Char.IsWhiteSpace(line(i)) : i += 1 : End While
                If i >= n Then Exit While
                st = i
                While i < n AndAlso line(i) <> "="c AndAlso Not Char.IsWhiteSpace(line(i)) : i += 1 : End While
                Dim key = line.Substring(st, i - st).ToLowerInvariant()
                Dim value As String = ""
                If i < n AndAlso line(i) = "="c Then
                    i += 1
                    If i < n AndAlso line(i) = """"c Then
                        Dim sb As New StringBuilder
                        i += 1
                        While i < n
                            If line(i) = """"c Then
                                If i + 1 < n AndAlso line(i + 1) = """"c Then
                                    sb.Append(""""c) : i += 2 : Continue While
                                End If
                                i += 1 : Exit While
                            End If
                            sb.Append(line(i)) : i += 1
                        End While
                        value = sb.ToString()
                    Else
                        st = i
                        While i < n AndAlso Not Char.IsWhiteSpace(line(i)) : i += 1 : End While
                        value = line.Substring(st, i - st)
                    End If
                End If
                res.Add(New KeyValuePair(Of String, String)(key, value))
            End While
            Return res
        End Function

        Private Function Q(s As String) As String
            s = If(s, "").Replace(vbCrLf, "\P").Replace(vbLf, "\P").Replace(vbCr, "\P")
            If s = "" OrElse s.IndexOfAny(New Char() {" "c, """"c, "="c, ControlChars.Tab}) >= 0 Then Return """" & s.Replace("""", """""") & """"
            Return s
        End Function

        Private Function Pts(s As String) As List(Of Double())
            Dim r As New List(Of Double())
            For Each part In s.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim c = part.Split(","c)
                Dim p(c.Length - 1) As Double
                For k As Integer = 0 To c.Length - 1 : p(k) = ParseD(c(k)) : Next
                r.Add(p)
            Next
            Return r
        End Function
        Private Function Pt(s As String) As Double()
            Dim l = Pts(s)
            If l.Count = 0 Then Return P3(0, 0)
            Return Pt3(l(0))
        End Function
        Private Function PtStr(p As Double()) As String
            Return Inv(p(0)) & "," & Inv(p(1)) & If(p.Length > 2 AndAlso p(2) <> 0, "," & Inv(p(2)), "")
        End Function
        Private Function Flag(s As String) As Boolean
            Return s = "1" OrElse s.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse s.Equals("yes", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>Reads a drawing file into a new document (not added to Documents).</summary>
        Friend Function Load(app As AcadApplication, path As String) As AcadDocument
            Dim full = IO.Path.GetFullPath(path)
            If Not IO.File.Exists(full) Then Throw New Runtime.InteropServices.COMException("File not found: " & path, -2145386390)
            Dim d As New AcadDocument(app)
            d.FullPath = full : d.Titled = True
            Dim space As AcadBlock = d.ModelBlock
            Dim blockSaved As AcadBlock = Nothing
            Dim lastEnt As AcadEntity = Nothing
            Dim lastObj As AcadObject = Nothing
            Dim activeName As String = "Model"
            Dim lineNo As Integer = 0
            For Each raw In IO.File.ReadAllLines(full, Encoding.UTF8)
                lineNo += 1
                Dim line = raw.Trim()
                If line = "" OrElse line.StartsWith("#") Then Continue For
                Dim kw As String = ""
                Dim t = Tokens(line, kw)
                Dim kv As New Dictionary(Of String, String)
                For Each p In t : kv(p.Key) = p.Value : Next
                Dim g = Function(k As String, def As String) If(kv.ContainsKey(k), kv(k), def)
                Dim handle As Long = 0
                If kv.ContainsKey("handle") Then handle = Long.Parse(kv("handle"), Globalization.NumberStyles.HexNumber)
                Dim ent As AcadEntity = Nothing
                Select Case kw
                    Case "LAYER"
                        Dim l = CType(d.LayersColl.Add(g("name", "0")), AcadLayer)
                        l.Color = CInt(ParseD(g("color", "7"))) : l.LayerOn = Flag(g("on", "1")) : l.Freeze = Flag(g("freeze", "0"))
                        l.Lock = Flag(g("lock", "0")) : l.Plottable = Flag(g("plot", "1")) : l.Linetype = g("ltype", "Continuous")
                        l.LineWeight = CInt(ParseD(g("lw", "-3")))
                        If handle <> 0 Then d.Register(l, handle)
                        lastObj = l
                    Case "STYLE"
                        Dim s = CType(d.StylesColl.Add(g("name", "Standard")), AcadTextStyle)
                        s.FontFile = g("font", s.FontFile) : s.Height = ParseD(g("height", "0")) : s.Width = ParseD(g("width", "1"))
                        If handle <> 0 Then d.Register(s, handle)
                    Case "PROP"
                        d.Summary.Custom.Add(New KeyValuePair(Of String, String)(g("key", ""), g("value", "")))
                    Case "VAR"
                        Dim v = g("value", "")
                        Dim num As Double
                        If Double.TryParse(v, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, num) Then
                            d.Vars(g("name", "")) = If(num = Math.Floor(num) AndAlso Math.Abs(num) < Integer.MaxValue, CObj(CInt(num)), CObj(num))
                        Else
                            d.Vars(g("name", "")) = v
                        End If
                    Case "PAGESETUP"
                        Dim pc = CType(d.PlotConfigsColl.Add(g("name", "Setup1"), Flag(g("model", "0"))), AcadPlotConfiguration)
                        ReadSettings(pc, kv)
                        If handle <> 0 Then d.Register(pc, handle)
                        lastObj = pc : lastEnt = Nothing
                    Case "LAYOUT"
                        Dim name = g("name", "Layout1")
                        Dim l = d.LayoutsColl.Find(name)
                        If l Is Nothing Then l = d.LayoutsColl.AddLayout(name, False)
                        If kv.ContainsKey("tab") AndAlso Not l.IsModel Then l.Tab = CInt(ParseD(kv("tab")))
                        ReadSettings(l, kv)
                        If handle <> 0 Then d.Register(l, handle)
                        lastObj = l : lastEnt = Nothing
                    Case "ACTIVE"
                        activeName = g("layout", "Model")
                    Case "SPACE"
                        Dim name = g("name", "Model")
                        Dim l = d.LayoutsColl.Find(name)
                        If l Is Nothing Then l = d.LayoutsColl.AddLayout(name, False)
                        space = l.BlockObj
                    Case "BLOCK"
                        blockSaved = space
                        Dim bname = g("name", "BLOCK")
                        space = d.BlocksColl.Find(bname)
                        If space Is Nothing Then space = d.BlocksColl.AddBlock(bname, Pt(g("base", "0,0")))
                        If kv.ContainsKey("xref") Then space.IsXRef = True : space.Path = kv("xref")
                        If handle <> 0 Then d.Register(space, handle)
                    Case "ENDBLOCK"
                        space = If(blockSaved, d.ModelBlock) : blockSaved = Nothing
                    Case "LWPOLYLINE"
                        Dim p As New AcadLWPolyline With {.IsClosed = Flag(g("closed", "0")), .LinetypeGeneration = Flag(g("plinegen", "0"))}
                        For Each v In Pts(g("pts", "")) : p.Verts.Add(New Double() {v(0), v(1)}) : p.Bulges.Add(0) : Next
                        If kv.ContainsKey("bulges") Then
                            Dim bs = kv("bulges").Split(";"c)
                            For k As Integer = 0 To Math.Min(bs.Length, p.Bulges.Count) - 1 : p.Bulges(k) = ParseD(bs(k)) : Next
                        End If
                        ent = p
                    Case "POLYLINE"
                        Dim p As New AcadPolyline With {.IsClosed = Flag(g("closed", "0")), .Is3D = Flag(g("is3d", "0"))}
                        For Each v In Pts(g("pts", "")) : p.Verts.Add(Pt3(v)) : Next
                        ent = p
                    Case "LINE"
                        ent = New AcadLine With {.SP = Pt(g("p1", "0,0")), .EP = Pt(g("p2", "0,0"))}
                    Case "CIRCLE"
                        ent = New AcadCircle With {.C = Pt(g("center", "0,0")), .Radius = ParseD(g("r", "1"))}
                    Case "TEXT", "ATTDEF", "ATTRIB"
                        Dim tx As AcadText
                        If kw = "TEXT" Then
                            tx = New AcadText
                        ElseIf kw = "ATTDEF" Then
                            tx = New AcadAttribute With {.TagString = g("tag", ""), .Constant = Flag(g("constant", "0")), .Invisible = Flag(g("invisible", "0"))}
                        Else
                            tx = New AcadAttributeReference With {.TagString = g("tag", ""), .Invisible = Flag(g("invisible", "0"))}
                        End If
                        tx.Ins = Pt(g("pt", "0,0")) : tx.Height = ParseD(g("h", "2.5")) : tx.Rotation = ParseD(g("rot", "0"))
                        tx.Alignment = CInt(ParseD(g("align", "0"))) : tx.StyleName = g("style", "Standard")
                        tx.ScaleFactor = ParseD(g("width", "1")) : tx.TextString = g("text", "")
                        If kw = "ATTRIB" Then
                            Dim br = TryCast(lastEnt, AcadBlockReference)
                            If br Is Nothing Then Throw New FormatException(path & ":" & lineNo & ": ATTRIB without INSERT")
                            ReadCommon(tx, kv)
                            Dim ar = CType(tx, AcadAttributeReference)
                            ar.OwnerObj = br : br.Attrs.Add(ar)
                            d.Register(ar, handle)
                            Continue For
                        End If
                        ent = tx
                    Case "MTEXT"
                        ent = New AcadMText With {.Ins = Pt(g("pt", "0,0")), .Height = ParseD(g("h", "2.5")), .Width = ParseD(g("w", "0")),
                            .AttachmentPoint = CInt(ParseD(g("attach", "1"))), .Rotation = ParseD(g("rot", "0")), .StyleName = g("style", "Standard"), .TextString = g("text", "")}
                    Case "INSERT"
                        ent = New AcadBlockReference With {.BlockName = g("name", ""), .Ins = Pt(g("pt", "0,0")), .XScaleFactor = ParseD(g("sx", "1")),
                            .YScaleFactor = ParseD(g("sy", g("sx", "1"))), .ZScaleFactor = ParseD(g("sz", g("sx", "1"))), .Rotation = ParseD(g("rot", "0")),
                            .EffectiveNameValue = g("effname", ""), .IsDynamicBlock = Flag(g("dynamic", "0"))}
                    Case "TABLE"
                        Dim tb As New AcadTable With {.Ins = Pt(g("pt", "0,0")), .StyleName = g("style", "Standard")}
                        For Each h In g("rowh", "8").Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries) : tb.RowH.Add(ParseD(h)) : Next
                        For Each w In g("colw", "30").Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries) : tb.ColW.Add(ParseD(w)) : Next
                        ent = tb
                    Case "CELL"
                        Dim tb = TryCast(lastEnt, AcadTable)
                        If tb Is Nothing Then Throw New FormatException(path & ":" & lineNo & ": CELL without TABLE")
                        tb.SetText(CInt(ParseD(g("row", "0"))), CInt(ParseD(g("col", "0"))), g("text", ""))
                        Continue For
                    Case "VIEWPORT"
                        ent = New AcadPViewport With {.C = Pt(g("center", "0,0")), .Width = ParseD(g("w", "100")), .Height = ParseD(g("h", "100")),
                            .ViewportOn = Flag(g("on", "1")), .CustomScale = ParseD(g("scale", "1"))}
                    Case "IMAGE"
                        ent = New AcadRasterImage With {.Org = Pt(g("pt", "0,0")), .ImageWidth = ParseD(g("w", "100")),
                            .ImageHeight = ParseD(g("h", "100")), .Rotation = ParseD(g("rot", "0"))}
                    Case "ENTITY"
                        Dim ge As New AcadGenericEntity With {.DxfName = g("type", "REGION"), .ObjName = g("objectname", "AcDbRegion")}
                        ge.Outline.Closed = Flag(g("closed", "1")) : ge.Outline.Filled = Flag(g("filled", "0"))
                        For Each v In Pts(g("pts", "")) : ge.Outline.Pts.Add(New Double() {v(0), v(1)}) : Next
                        ent = ge
                    Case "XDATA"
                        If lastObj Is Nothing Then Throw New FormatException(path & ":" & lineNo & ": XDATA without an object")
                        Dim app1 = g("app", "")
                        lastObj.RemoveXDataApp(app1)
                        lastObj.XData.Add(New KeyValuePair(Of Short, Object)(1001, app1))
                        For Each p In t
                            Dim code As Short
                            If Not Short.TryParse(p.Key, code) Then Continue For
                            Dim val As Object = p.Value
                            If code >= 1010 AndAlso code <= 1059 Then val = ParseD(p.Value)
                            If code = 1070 Then val = CShort(ParseD(p.Value))
                            If code = 1071 Then val = CInt(ParseD(p.Value))
                            lastObj.XData.Add(New KeyValuePair(Of Short, Object)(code, val))
                        Next
                        Continue For
                    Case "DXF"
                        If lastEnt Is Nothing Then Throw New FormatException(path & ":" & lineNo & ": DXF without an entity")
                        lastEnt.ExtraDxf(CInt(ParseD(g("code", "0")))) = g("value", "")
                        Continue For
                    Case Else
                        Throw New FormatException(path & ":" & lineNo & ": unknown record " & kw)
                End Select
                If ent IsNot Nothing Then
                    ReadCommon(ent, kv)
                    ent.OwnerObj = space
                    d.Register(ent, handle)
                    space.Entities.Add(ent)
                    lastEnt = ent : lastObj = ent
                End If
            Next
            Dim act = d.LayoutsColl.Find(activeName)
            If act IsNot Nothing Then d.ActiveLayoutObj = act
            If d.LayoutsColl.List.Count = 1 Then d.LayoutsColl.Add("Layout1")
            Return d
        End Function

        Private Sub ReadCommon(e As AcadEntity, kv As Dictionary(Of String, String))
            If kv.ContainsKey("layer") Then e.Layer = kv("layer")
            If kv.ContainsKey("color") Then e.Color = kv("color")
            If kv.ContainsKey("ltype") Then e.Linetype = kv("ltype")
            If kv.ContainsKey("lw") Then e.Lineweight = CInt(ParseD(kv("lw")))
            If kv.ContainsKey("visible") Then e.Visible = Flag(kv("visible"))
        End Sub

        Private Sub ReadSettings(s As PlotSettingsBase, kv As Dictionary(Of String, String))
            For Each p In kv
                Select Case p.Key
                    Case "device" : s.m_Config = p.Value
                    Case "media" : s.m_Media = p.Value
                    Case "style" : s.StyleSheet = p.Value
                    Case "plottype" : s.PlotType = CInt(ParseD(p.Value))
                    Case "rotation" : s.PlotRotation = CInt(ParseD(p.Value))
                    Case "units" : s.PaperUnits = CInt(ParseD(p.Value))
                    Case "center" : s.CenterPlot = Flag(p.Value)
                    Case "usestd" : s.UseStandardScale = Flag(p.Value)
                    Case "stdscale" : s.StandardScale = CInt(ParseD(p.Value))
                    Case "lineweights" : s.PlotWithLineweights = Flag(p.Value)
                    Case "plotstyles" : s.PlotWithPlotStyles = Flag(p.Value)
                    Case "hidden" : s.PlotHidden = Flag(p.Value)
                    Case "origin" : s.PlotOrigin = Dbl(Pts(p.Value)(0))
                    Case "scale"
                        Dim a = p.Value.Split(":"c)
                        s.ScaleNum = ParseD(a(0)) : s.ScaleDen = If(a.Length > 1, ParseD(a(1)), 1)
                    Case "win"
                        Dim w = Pts(p.Value)
                        If w.Count > 1 Then s.WinMin = New Double() {w(0)(0), w(0)(1)} : s.WinMax = New Double() {w(1)(0), w(1)(1)}
                End Select
            Next
        End Sub

        Private Function SettingsStr(s As PlotSettingsBase) As String
            Dim o = Dbl(s.PlotOrigin)
            Return " device=" & Q(s.ConfigName) & " media=" & Q(s.CanonicalMediaName) & " style=" & Q(s.StyleSheet) &
                " plottype=" & s.PlotType & " rotation=" & s.PlotRotation & " units=" & s.PaperUnits & " center=" & If(s.CenterPlot, 1, 0) &
                " win=" & Inv(s.WinMin(0)) & "," & Inv(s.WinMin(1)) & ";" & Inv(s.WinMax(0)) & "," & Inv(s.WinMax(1)) &
                " scale=" & Inv(s.ScaleNum) & ":" & Inv(s.ScaleDen) & " usestd=" & If(s.UseStandardScale, 1, 0) & " stdscale=" & s.StandardScale &
                " origin=" & Inv(o(0)) & "," & Inv(o(1)) & " lineweights=" & If(s.PlotWithLineweights, 1, 0) & " plotstyles=" & If(s.PlotWithPlotStyles, 1, 0) &
                " hidden=" & If(s.PlotHidden, 1, 0)
        End Function

        Private Sub WriteXData(sb As StringBuilder, o As AcadObject)
            Dim line As StringBuilder = Nothing
            For Each kv In o.XData
                If kv.Key = 1001 Then
                    If line IsNot Nothing Then sb.AppendLine(line.ToString())
                    line = New StringBuilder("XDATA app=" & Q(CStr(kv.Value)))
                ElseIf line IsNot Nothing Then
                    line.Append(" " & kv.Key & "=" & Q(Convert.ToString(kv.Value, Globalization.CultureInfo.InvariantCulture)))
                End If
            Next
            If line IsNot Nothing Then sb.AppendLine(line.ToString())
        End Sub

        Private Function Common(e As AcadEntity) As String
            Return "handle=" & e.Handle & " layer=" & Q(e.Layer) & If(CInt(e.Color) <> 256, " color=" & CInt(e.Color), "") &
                If(e.Linetype <> "ByLayer", " ltype=" & Q(e.Linetype), "") & If(e.Lineweight <> -1, " lw=" & e.Lineweight, "") &
                If(e.Visible, "", " visible=0")
        End Function

        Private Function TextKeys(t As AcadText) As String
            Return " pt=" & PtStr(t.Ins) & " h=" & Inv(t.Height) & If(t.Rotation <> 0, " rot=" & Inv(t.Rotation), "") &
                If(t.Alignment <> 0, " align=" & t.Alignment, "") & " style=" & Q(t.StyleName) & If(t.ScaleFactor <> 1, " width=" & Inv(t.ScaleFactor), "") &
                " text=" & Q(t.TextString)
        End Function

        Friend Sub WriteEntity(sb As StringBuilder, e As AcadEntity)
            Dim c = Common(e)
            Select Case True
                Case TypeOf e Is AcadLWPolyline
                    Dim p = CType(e, AcadLWPolyline)
                    Dim ps As New List(Of String), bs As New List(Of String)
                    For Each v In p.Verts : ps.Add(PtStr(v)) : Next
                    Dim anyB = False
                    For Each bv In p.Bulges : bs.Add(Inv(bv)) : anyB = anyB OrElse bv <> 0 : Next
                    sb.AppendLine("LWPOLYLINE " & c & " closed=" & If(p.IsClosed, 1, 0) & If(p.LinetypeGeneration, " plinegen=1", "") & " pts=" & String.Join(";", ps) & If(anyB, " bulges=" & String.Join(";", bs), ""))
                Case TypeOf e Is AcadPolyline
                    Dim p = CType(e, AcadPolyline)
                    Dim ps As New List(Of String)
                    For Each v In p.Verts : ps.Add(Inv(v(0)) & "," & Inv(v(1)) & "," & Inv(v(2))) : Next
                    sb.AppendLine("POLYLINE " & c & " closed=" & If(p.IsClosed, 1, 0) & If(p.Is3D, " is3d=1", "") & " pts=" & String.Join(";", ps))
                Case TypeOf e Is AcadLine
                    Dim l = CType(e, AcadLine)
                    sb.AppendLine("LINE " & c & " p1=" & PtStr(l.SP) & " p2=" & PtStr(l.EP))
                Case TypeOf e Is AcadCircle
                    Dim ci = CType(e, AcadCircle)
                    sb.AppendLine("CIRCLE " & c & " center=" & PtStr(ci.C) & " r=" & Inv(ci.Radius))
                Case TypeOf e Is AcadAttribute
                    Dim a = CType(e, AcadAttribute)
                    sb.AppendLine("ATTDEF " & c & " tag=" & Q(a.TagString) & If(a.Constant, " constant=1", "") & If(a.Invisible, " invisible=1", "") & TextKeys(a))
                Case TypeOf e Is AcadAttributeReference
                    Dim a = CType(e, AcadAttributeReference)
                    sb.AppendLine("ATTRIB " & c & " tag=" & Q(a.TagString) & If(a.Invisible, " invisible=1", "") & TextKeys(a))
                Case TypeOf e Is AcadText
                    sb.AppendLine("TEXT " & c & TextKeys(CType(e, AcadText)))
                Case TypeOf e Is AcadMText
                    Dim m = CType(e, AcadMText)
                    sb.AppendLine("MTEXT " & c & " pt=" & PtStr(m.Ins) & " h=" & Inv(m.Height) & " w=" & Inv(m.Width) & " attach=" & m.AttachmentPoint & If(m.Rotation <> 0, " rot=" & Inv(m.Rotation), "") & " style=" & Q(m.StyleName) & " text=" & Q(m.TextString))
                Case TypeOf e Is AcadBlockReference
                    Dim br = CType(e, AcadBlockReference)
                    sb.AppendLine("INSERT " & c & " name=" & Q(br.BlockName) & " pt=" & PtStr(br.Ins) & " sx=" & Inv(br.XScaleFactor) & " sy=" & Inv(br.YScaleFactor) & " sz=" & Inv(br.ZScaleFactor) & If(br.Rotation <> 0, " rot=" & Inv(br.Rotation), "") & If(br.EffectiveNameValue <> "", " effname=" & Q(br.EffectiveNameValue), "") & If(br.IsDynamicBlock, " dynamic=1", ""))
                    WriteExtras(sb, e)
                    For Each a In br.Attrs
                        WriteEntity(sb, a)
                    Next
                    Return
                Case TypeOf e Is AcadTable
                    Dim tb = CType(e, AcadTable)
                    Dim rh As New List(Of String), cw As New List(Of String)
                    For Each h In tb.RowH : rh.Add(Inv(h)) : Next
                    For Each w In tb.ColW : cw.Add(Inv(w)) : Next
                    sb.AppendLine("TABLE " & c & " pt=" & PtStr(tb.Ins) & " rowh=" & String.Join(";", rh) & " colw=" & String.Join(";", cw) & " style=" & Q(tb.StyleName))
                    For Each kv In tb.Cells
                        Dim rc = kv.Key.Split(","c)
                        sb.AppendLine("CELL row=" & rc(0) & " col=" & rc(1) & " text=" & Q(kv.Value))
                    Next
                Case TypeOf e Is AcadPViewport
                    Dim v = CType(e, AcadPViewport)
                    sb.AppendLine("VIEWPORT " & c & " center=" & PtStr(v.C) & " w=" & Inv(v.Width) & " h=" & Inv(v.Height) & " on=" & If(v.ViewportOn, 1, 0) & " scale=" & Inv(v.CustomScale))
                Case TypeOf e Is AcadRasterImage
                    Dim r = CType(e, AcadRasterImage)
                    sb.AppendLine("IMAGE " & c & " pt=" & PtStr(r.Org) & " w=" & Inv(r.ImageWidth) & " h=" & Inv(r.ImageHeight) & If(r.Rotation <> 0, " rot=" & Inv(r.Rotation), ""))
                Case TypeOf e Is AcadGenericEntity
                    Dim ge = CType(e, AcadGenericEntity)
                    Dim ps As New List(Of String)
                    For Each v In ge.Outline.Pts : ps.Add(PtStr(v)) : Next
                    sb.AppendLine("ENTITY " & c & " type=" & Q(ge.DxfName) & " objectname=" & Q(ge.ObjName) & " closed=" & If(ge.Outline.Closed, 1, 0) & If(ge.Outline.Filled, " filled=1", "") & " pts=" & String.Join(";", ps))
            End Select
            WriteExtras(sb, e)
        End Sub

        Private Sub WriteExtras(sb As StringBuilder, e As AcadEntity)
            WriteXData(sb, e)
            For Each kv In e.ExtraDxf
                sb.AppendLine("DXF code=" & kv.Key & " value=" & Q(Convert.ToString(kv.Value, Globalization.CultureInfo.InvariantCulture)))
            Next
        End Sub

        ''' <summary>Writes the whole drawing in the stand-in's format.</summary>
        Friend Sub Save(d As AcadDocument, path As String)
            Dim sb As New StringBuilder
            sb.AppendLine("# CadStandIn drawing")
            For Each l In d.LayersColl.List
                sb.AppendLine("LAYER handle=" & l.Handle & " name=" & Q(l.Name) & " color=" & l.Color & " on=" & If(l.LayerOn, 1, 0) & " freeze=" & If(l.Freeze, 1, 0) & " lock=" & If(l.Lock, 1, 0) & " plot=" & If(l.Plottable, 1, 0) & " ltype=" & Q(l.Linetype) & " lw=" & l.LineWeight)
            Next
            For Each s In d.StylesColl.List
                sb.AppendLine("STYLE handle=" & s.Handle & " name=" & Q(s.Name) & " font=" & Q(s.FontFile) & " height=" & Inv(s.Height) & " width=" & Inv(s.Width))
            Next
            For Each kv In d.Summary.Custom
                sb.AppendLine("PROP key=" & Q(kv.Key) & " value=" & Q(kv.Value))
            Next
            For Each pc In d.PlotConfigsColl.List
                sb.AppendLine("PAGESETUP handle=" & pc.Handle & " name=" & Q(pc.Name) & " model=" & If(pc.IsModelType, 1, 0) & SettingsStr(pc))
                WriteXData(sb, pc)
            Next
            For Each l In d.LayoutsColl.Ordered()
                sb.AppendLine("LAYOUT handle=" & l.Handle & " name=" & Q(l.Name) & " tab=" & l.Tab & SettingsStr(l))
                WriteXData(sb, l)
            Next
            sb.AppendLine("ACTIVE layout=" & Q(d.ActiveLayoutObj.Name))
            For Each b In d.BlocksColl.List
                If b.IsLayout Then Continue For
                sb.AppendLine("BLOCK handle=" & b.Handle & " name=" & Q(b.Name) & " base=" & PtStr(b.Origin) & If(b.IsXRef, " xref=" & Q(b.Path), ""))
                For Each e In b.Entities : WriteEntity(sb, e) : Next
                sb.AppendLine("ENDBLOCK")
            Next
            For Each l In d.LayoutsColl.Ordered()
                sb.AppendLine("SPACE name=" & Q(l.Name))
                For Each e In l.BlockObj.Entities : WriteEntity(sb, e) : Next
            Next
            Dim full = IO.Path.GetFullPath(path)
            Dim dir = IO.Path.GetDirectoryName(full)
            If dir <> "" AndAlso Not IO.Directory.Exists(dir) Then IO.Directory.CreateDirectory(dir)
            IO.File.WriteAllText(full, sb.ToString(), New UTF8Encoding(False))
        End Sub
    End Module
End Namespace
