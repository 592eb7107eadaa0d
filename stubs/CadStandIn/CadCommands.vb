' STAND-IN for the CAD application ("AutoCAD.Application" ProgID), written for this project.
' SendCommand / PostCommand: every text is added to AcadApplication.Commands as sent. The text is
' read as AutoLISP forms ((command ...), (setvar ...), (getvar ...); other forms are skipped) or
' as a plain command line, and these commands are carried out because the program reads or waits
' for their effect:
'   FILEDIA n / SETVAR name value   - the system variable is set
'   EXPORTLAYOUT file               - the active layout is written to file (stand-in format),
'                                     its paper space entities as model space
'   -PUBLISH file.dsd               - each DWF6Sheet of the DSD is plotted (a PlotRecord per sheet,
'                                     Kind "PUBLISH"): Target Type 6/4 one file (DWF=), 5/3 one file
'                                     per sheet in OUT named after the sheet, 2 to the device
'   -PSETUPIN file pattern          - page setups of a stand-in drawing file are copied in
'   QSAVE                           - the drawing is saved
'   COPYTOLAYER ss "" layer         - each object of the selection set is copied onto the layer
'   PEDIT Multiple ss "" Join fuzz  - lines and two-point polylines of the set that meet end to end
'                                     (within fuzz) become one polyline each, closed when the chain closes
' Of AutoLISP also: setq and symbols (kept per run), quote, if, repeat, or, and, < > = /= 1-,
' ssget "_X" with a filter list, sslength, ssname, ssdel, entget/assoc/cdr of points 10 and 11,
' distance, vlax-ename->vla-object and vla-get-Length, as the lines-to-frames pass sends them.
' Everything else (UCS, ZOOM, chprop...) is only recorded.
Imports System.Collections.Generic
Imports System.Text

Namespace CadStandIn

    Friend Module CadCommands

        Private ReadOnly Vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub Run(doc As AcadDocument, text As String)
            Vars.Clear()
            SyncLock AcadApplication.Commands
                AcadApplication.Commands.Add(text)
            End SyncLock
            Dim toks = Lex(text)
            Dim pos As Integer = 0
            Dim plain As New List(Of Object)
            While pos < toks.Count
                If toks(pos) = "(" Then
                    If plain.Count > 0 Then RunStream(doc, plain) : plain.Clear()
                    Dim form = ParseForm(toks, pos)
                    Eval(doc, form)
                ElseIf toks(pos) = ")" Then
                    pos += 1
                Else
                    plain.Add(Atom(toks(pos))) : pos += 1
                End If
            End While
            If plain.Count > 0 Then RunStream(doc, plain)
        End Sub

        ''' <summary>Tokens: "(", ")", strings (kept with a leading quote mark), other words. CR, LF, spaces and ESC separate.</summary>
        Private Function Lex(text As String) As List(Of String)
            Dim r As New List(Of String)
            Dim i As Integer = 0
            While i < text.Length
                Dim ch = text(i)
                If ch = "("c OrElse ch = ")"c Then
                    r.Add(ch.ToString()) : i += 1
                ElseIf ch = """"c Then
                    Dim sb As New StringBuilder("""")
                    i += 1
                    While i < text.Length AndAlso text(i) <> """"c
                        If text(i) = "\"c AndAlso i + 1 < text.Length Then
                            Dim nx = text(i + 1)
                            sb.Append(If(nx = "n"c, vbLf, If(nx = "t"c, vbTab, nx.ToString()))) : i += 2
                        Else
                            sb.Append(text(i)) : i += 1
                        End If
                    End While
                    i += 1
                    r.Add(sb.ToString())
                ElseIf Char.IsWhiteSpace(ch) OrElse ch = ChrW(27) Then
                    i += 1
                Else
                    Dim st = i
                    While i < text.Length AndAlso Not Char.IsWhiteSpace(text(i)) AndAlso text(i) <> "("c AndAlso text(i) <> ")"c AndAlso text(i) <> ChrW(27)
                        i += 1
                    End While
                    r.Add(text.Substring(st, i - st))
                End If
            End While
            Return r
        End Function

        Private Function Atom(tok As String) As Object
            If tok.StartsWith("""") Then Return tok.Substring(1)
            Dim d As Double
            If Double.TryParse(tok, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return d
            Return New Symbol With {.Name = tok}
        End Function

        Private Class Symbol
            Public Name As String
            Public Overrides Function ToString() As String
                Return Name
            End Function
        End Class

        Private Function ParseForm(toks As List(Of String), ByRef pos As Integer) As List(Of Object)
            Dim form As New List(Of Object)
            pos += 1 ' "("
            While pos < toks.Count AndAlso toks(pos) <> ")"
                If toks(pos) = "(" Then form.Add(ParseForm(toks, pos)) Else form.Add(Atom(toks(pos))) : pos += 1
            End While
            pos += 1 ' ")"
            Return form
        End Function

        Private Function Eval(doc As AcadDocument, x As Object) As Object
            Dim form = TryCast(x, List(Of Object))
            If form Is Nothing Then
                If TypeOf x Is Symbol Then
                    Dim v As Object = Nothing
                    Vars.TryGetValue(CType(x, Symbol).Name, v)
                    Return v
                End If
                Return x
            End If
            If form.Count = 0 OrElse Not TypeOf form(0) Is Symbol Then Return Nothing
            Dim fn = CType(form(0), Symbol).Name.ToLowerInvariant()
            Select Case fn
                Case "command", "vl-cmdf", "command-s"
                    RunStream(doc, Args(doc, form))
                    Return Nothing
                Case "setq"
                    Dim last As Object = Nothing
                    For k As Integer = 1 To form.Count - 2 Step 2
                        last = Eval(doc, form(k + 1))
                        Vars(CType(form(k), Symbol).Name) = last
                    Next
                    Return last
                Case "if"
                    If Eval(doc, form(1)) IsNot Nothing Then Return Eval(doc, form(2))
                    Return If(form.Count > 3, Eval(doc, form(3)), Nothing)
                Case "repeat"
                    Dim n = CInt(Eval(doc, form(1)))
                    For r As Integer = 1 To n
                        For k As Integer = 2 To form.Count - 1 : Eval(doc, form(k)) : Next
                    Next
                    Return Nothing
                Case "or"
                    For k As Integer = 1 To form.Count - 1
                        If Eval(doc, form(k)) IsNot Nothing Then Return True
                    Next
                    Return Nothing
                Case "and"
                    For k As Integer = 1 To form.Count - 1
                        If Eval(doc, form(k)) Is Nothing Then Return Nothing
                    Next
                    Return True
                Case "<", ">", "="
                    Dim a = Args(doc, form)
                    Dim c = Convert.ToDouble(a(0)).CompareTo(Convert.ToDouble(a(1)))
                    If (fn = "<" AndAlso c < 0) OrElse (fn = ">" AndAlso c > 0) OrElse (fn = "=" AndAlso c = 0) Then Return True
                    Return Nothing
                Case "/="
                    Dim a = Args(doc, form)
                    If Equals(a(0), a(1)) Then Return Nothing
                    Return True
                Case "1-"
                    Return Convert.ToDouble(Eval(doc, form(1))) - 1
                Case "ssget"
                    Dim a = Args(doc, form)
                    Dim filter = TryCast(a(a.Count - 1), List(Of Object))
                    Dim types As New List(Of Short), values As New List(Of Object)
                    If filter IsNot Nothing Then
                        For Each pair As List(Of Object) In filter
                            types.Add(Convert.ToInt16(pair(0))) : values.Add(pair(pair.Count - 1))
                        Next
                    End If
                    Dim ss As New AcadSelectionSet With {.Doc = doc}
                    ss.Select(5, Nothing, Nothing, types.ToArray(), values.ToArray())
                    Return If(ss.Count = 0, Nothing, ss)
                Case "sslength"
                    Return CDbl(CType(Eval(doc, form(1)), AcadSelectionSet).Count)
                Case "ssname"
                    Dim a = Args(doc, form)
                    Return CType(a(0), AcadSelectionSet).Items(CInt(a(1)))
                Case "ssdel"
                    Dim a = Args(doc, form)
                    CType(a(1), AcadSelectionSet).Items.Remove(CType(a(0), AcadEntity))
                    Return a(1)
                Case "entget", "vlax-ename->vla-object", "cdr"
                    Return Eval(doc, form(1))
                Case "assoc"
                    Dim a = Args(doc, form)
                    Return CallByName(a(1), If(Convert.ToInt32(a(0)) = 10, "StartPoint", "EndPoint"), CallType.Get)
                Case "distance"
                    Dim a = Args(doc, form)
                    Dim p = Pt3(a(0)), q = Pt3(a(1))
                    Return Math.Sqrt((p(0) - q(0)) ^ 2 + (p(1) - q(1)) ^ 2)
                Case "vla-get-length"
                    Return CDbl(CallByName(Eval(doc, form(1)), "Length", CallType.Get))
                Case "setvar"
                    Dim v = Eval(doc, form(2))
                    doc.SetVariable(CStr(Eval(doc, form(1))), VarValue(v))
                    Return v
                Case "getvar"
                    Dim n = CStr(Eval(doc, form(1)))
                    If n.Equals("CMDACTIVE", StringComparison.OrdinalIgnoreCase) Then Return 0.0
                    Try
                        Return doc.GetVariable(n)
                    Catch
                        Return Nothing
                    End Try
                Case "progn"
                    Dim last As Object = Nothing
                    For k As Integer = 1 To form.Count - 1 : last = Eval(doc, form(k)) : Next
                    Return last
                Case Else
                    Return Nothing
            End Select
        End Function

        ''' <summary>The arguments of a form, evaluated; a quoted one (') is taken as written.</summary>
        Private Function Args(doc As AcadDocument, form As List(Of Object)) As List(Of Object)
            Dim r As New List(Of Object)
            Dim k As Integer = 1
            While k < form.Count
                If TypeOf form(k) Is Symbol AndAlso CType(form(k), Symbol).Name = "'" AndAlso k + 1 < form.Count Then
                    r.Add(form(k + 1)) : k += 2
                Else
                    r.Add(Eval(doc, form(k))) : k += 1
                End If
            End While
            Return r
        End Function

        Private Function VarValue(v As Object) As Object
            If TypeOf v Is Double Then
                Dim d = CDbl(v)
                If d = Math.Floor(d) AndAlso Math.Abs(d) < Short.MaxValue Then Return CInt(d)
            End If
            Return v
        End Function

        Private Function Str(o As Object) As String
            If o Is Nothing Then Return ""
            If TypeOf o Is Double Then Return Inv(CDbl(o))
            Return o.ToString()
        End Function

        ''' <summary>Runs a sequence of command names and their inputs.</summary>
        Private Sub RunStream(doc As AcadDocument, args As List(Of Object))
            Dim i As Integer = 0
            Dim nextArg = Function() As Object
                              i += 1
                              Return If(i < args.Count, args(i), Nothing)
                          End Function
            While i < args.Count
                Dim raw = Str(args(i))
                Dim name = raw.TrimStart("_"c, "."c, "-"c, "'"c).ToUpperInvariant()
                Select Case name
                    Case "FILEDIA", "CMDECHO", "BACKGROUNDPLOT", "MODEMACRO"
                        doc.SetVariable(name, VarValue(nextArg()))
                    Case "SETVAR"
                        Dim n = Str(nextArg())
                        doc.SetVariable(n, VarValue(nextArg()))
                    Case "EXPORTLAYOUT"
                        Dim file = Str(nextArg())
                        ExportLayout(doc, file)
                    Case "PUBLISH"
                        Publish(doc, Str(nextArg()))
                    Case "PSETUPIN"
                        Dim file = Str(nextArg())
                        Dim pattern = Str(nextArg())
                        PsetupIn(doc, file, pattern)
                    Case "QSAVE"
                        If doc.Titled Then doc.Save()
                    Case "COPYTOLAYER"
                        Dim ss = TryCast(nextArg(), AcadSelectionSet)
                        nextArg()
                        Dim layer = Str(nextArg())
                        If ss IsNot Nothing Then
                            For Each e In ss.Items.ToArray()
                                CType(e.Copy(), AcadEntity).Layer = layer
                            Next
                        End If
                    Case "PEDIT"
                        If Str(nextArg()).TrimStart("_"c).StartsWith("M", StringComparison.OrdinalIgnoreCase) Then
                            Dim ss = TryCast(nextArg(), AcadSelectionSet)
                            nextArg() : nextArg()
                            Dim fuzz = Convert.ToDouble(nextArg(), Globalization.CultureInfo.InvariantCulture)
                            If ss IsNot Nothing Then JoinSegments(ss.Items.ToArray(), fuzz)
                        End If
                End Select
                i += 1
            End While
        End Sub

        ''' <summary>PEDIT Multiple Join: chains of segments meeting end to end become one polyline each.</summary>
        Private Sub JoinSegments(ents As AcadEntity(), fuzz As Double)
            Dim segs As New List(Of KeyValuePair(Of AcadEntity, Double()()))
            For Each e In ents
                If TypeOf e Is AcadLine Then
                    segs.Add(New KeyValuePair(Of AcadEntity, Double()())(e, {CType(e, AcadLine).SP, CType(e, AcadLine).EP}))
                ElseIf TypeOf e Is AcadLWPolyline AndAlso CType(e, AcadLWPolyline).Verts.Count = 2 AndAlso Not CType(e, AcadLWPolyline).IsClosed Then
                    segs.Add(New KeyValuePair(Of AcadEntity, Double()())(e, CType(e, AcadLWPolyline).Verts.ToArray()))
                End If
            Next
            Dim near = Function(a As Double(), b As Double()) Math.Abs(a(0) - b(0)) <= fuzz AndAlso Math.Abs(a(1) - b(1)) <= fuzz
            While segs.Count > 0
                Dim first = segs(0).Key
                Dim pts As New List(Of Double()) From {segs(0).Value(0), segs(0).Value(1)}
                segs.RemoveAt(0)
                Dim grown = True
                While grown
                    grown = False
                    For k As Integer = 0 To segs.Count - 1
                        Dim a = segs(k).Value(0), b = segs(k).Value(1)
                        If near(a, pts(pts.Count - 1)) Then
                            pts.Add(b)
                        ElseIf near(b, pts(pts.Count - 1)) Then
                            pts.Add(a)
                        Else
                            Continue For
                        End If
                        segs(k).Key.Delete()
                        segs.RemoveAt(k)
                        grown = True
                        Exit For
                    Next
                End While
                Dim closed = pts.Count > 3 AndAlso near(pts(0), pts(pts.Count - 1))
                If closed Then pts.RemoveAt(pts.Count - 1)
                Dim flat As New List(Of Double)
                For Each p In pts : flat.Add(p(0)) : flat.Add(p(1)) : Next
                Dim blk = CType(first.OwnerObj, AcadBlock)
                Dim pl = CType(blk.AddLightWeightPolyline(flat.ToArray()), AcadLWPolyline)
                pl.Layer = first.Layer
                pl.IsClosed = closed
                first.Delete()
            End While
        End Sub

        ''' <summary>EXPORTLAYOUT: a new drawing whose model space holds the active layout's entities.</summary>
        Friend Sub ExportLayout(doc As AcadDocument, file As String)
            If file = "" Then Return
            Dim ss As New AcadSelectionSet With {.Doc = doc}
            ss.Items.AddRange(doc.ActiveLayoutObj.BlockObj.Entities)
            If Not file.EndsWith(".dwg", StringComparison.OrdinalIgnoreCase) AndAlso IO.Path.GetExtension(file) = "" Then file &= ".dwg"
            doc.WBlock(file, ss)
        End Sub

        Private Function ReadIni(path As String) As List(Of KeyValuePair(Of String, Dictionary(Of String, String)))
            Dim res As New List(Of KeyValuePair(Of String, Dictionary(Of String, String)))
            Dim cur As Dictionary(Of String, String) = Nothing
            For Each raw In IO.File.ReadAllLines(path, Encoding.Default)
                Dim line = raw.Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    cur = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    res.Add(New KeyValuePair(Of String, Dictionary(Of String, String))(line.Substring(1, line.Length - 2), cur))
                ElseIf cur IsNot Nothing AndAlso line.Contains("=") Then
                    Dim k = line.IndexOf("="c)
                    cur(line.Substring(0, k).Trim()) = line.Substring(k + 1).Trim()
                End If
            Next
            Return res
        End Function

        ''' <summary>-PUBLISH of a DSD file: one PlotRecord per sheet.</summary>
        Friend Sub Publish(doc As AcadDocument, dsd As String)
            If Not IO.File.Exists(dsd) Then Return
            Dim ini = ReadIni(dsd)
            Dim target As Dictionary(Of String, String) = Nothing
            For Each s In ini
                If s.Key.Equals("Target", StringComparison.OrdinalIgnoreCase) Then target = s.Value
            Next
            Dim g = Function(d As Dictionary(Of String, String), k As String) If(d IsNot Nothing AndAlso d.ContainsKey(k), d(k), "")
            Dim type = g(target, "Type")
            Dim combined = g(target, "DWF")
            Dim outDir = g(target, "OUT")
            Dim sheetsText As New StringBuilder
            Dim records As New List(Of PlotRecord)
            For Each s In ini
                If Not s.Key.StartsWith("DWF6Sheet:", StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim sheetName = s.Key.Substring("DWF6Sheet:".Length)
                Dim dwg = g(s.Value, "DWG"), layoutName = g(s.Value, "Layout"), setup = g(s.Value, "Setup")
                Dim sd As AcadDocument = Nothing
                For Each od In doc.App.DocsColl.List
                    If od.Titled AndAlso String.Equals(IO.Path.GetFullPath(od.FullPath), SafeFull(dwg), StringComparison.OrdinalIgnoreCase) Then sd = od
                Next
                If sd Is Nothing Then
                    Try
                        sd = CadFile.Load(doc.App, dwg)
                    Catch
                        Continue For
                    End Try
                End If
                Dim lay = sd.LayoutsColl.Find(layoutName)
                If lay Is Nothing Then Continue For
                Dim settings As PlotSettingsBase = lay
                If setup <> "" Then
                    Dim parts = setup.Split("|"c)
                    Dim pc = sd.PlotConfigsColl.Find(parts(0))
                    If pc Is Nothing AndAlso parts.Length > 1 AndAlso IO.File.Exists(parts(1)) Then
                        Try
                            pc = CadFile.Load(doc.App, parts(1)).PlotConfigsColl.Find(parts(0))
                        Catch
                        End Try
                    End If
                    If pc IsNot Nothing Then settings = pc
                End If
                Dim file As String = ""
                Select Case type
                    Case "6", "4" : file = combined
                    Case "5", "3"
                        file = IO.Path.Combine(If(outDir <> "", outDir, IO.Path.GetDirectoryName(combined)), sheetName & If(type = "5", ".pdf", ".dwfx"))
                End Select
                Dim rec = AcadPlot.Record(sd, settings, lay.Name, settings.ConfigName, "PUBLISH", If(type = "6" OrElse type = "4", "", file), 1)
                rec.FileName = file
                records.Add(rec)
                sheetsText.AppendLine(rec.ToString())
            Next
            If (type = "6" OrElse type = "4") AndAlso combined <> "" AndAlso records.Count > 0 Then
                Dim dir = IO.Path.GetDirectoryName(combined)
                If dir <> "" AndAlso Not IO.Directory.Exists(dir) Then IO.Directory.CreateDirectory(dir)
                IO.File.WriteAllText(combined, "%CadStandIn publish" & vbLf & sheetsText.ToString())
            End If
        End Sub

        Private Function SafeFull(p As String) As String
            Try
                Return IO.Path.GetFullPath(p)
            Catch
                Return p
            End Try
        End Function

        ''' <summary>-PSETUPIN: copies the page setups whose names match the pattern from a stand-in drawing file.</summary>
        Friend Sub PsetupIn(doc As AcadDocument, file As String, pattern As String)
            Dim src As AcadDocument
            Try
                src = CadFile.Load(doc.App, file)
            Catch
                Return
            End Try
            If pattern = "" Then pattern = "*"
            For Each pc In src.PlotConfigsColl.List
                If Not DxfFilter.WcMatch(pc.Name, pattern) Then Continue For
                Dim n = CType(doc.PlotConfigsColl.Add(pc.Name, pc.IsModelType), AcadPlotConfiguration)
                n.CopyFrom(pc)
                n.IsModelType = pc.IsModelType
            Next
        End Sub
    End Module
End Namespace
