' STAND-IN for the CAD application ("AutoCAD.Application" ProgID), written for this project.
' Layouts, page setups (PlotConfigurations), the plot settings they share, and Plot.
' Plot.PlotToFile writes a small text file and PlotToDevice only records; every plot is added
' to AcadApplication.Plots (a PlotRecord) so a caller can check what was plotted.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.InteropServices

Namespace CadStandIn

    ''' <summary>Plot settings shared by layouts and page setups (AcadPlotConfiguration members).</summary>
    Public MustInherit Class PlotSettingsBase
        Inherits AcadObject
        Public Name As String = ""
        Friend m_Config As String = "None"
        Friend m_Media As String = "none_user_media"
        ''' <summary>The plot device: "None" or an installed plotter (AcadApplication.Plotters); anything else is an error.
        ''' A medium the new device lacks is replaced by the device's first medium.</summary>
        Public Property ConfigName As String
            Get
                Return m_Config
            End Get
            Set(value As String)
                If String.Equals(value, "None", StringComparison.OrdinalIgnoreCase) Then
                    m_Config = "None" : m_Media = "none_user_media" : Return
                End If
                Dim p = PlotterInfo.Find(value)
                If p Is Nothing Then Throw New COMException("Invalid input: unknown plot device " & value, -2145386493)
                m_Config = p.Name
                If p.FindMedia(m_Media) Is Nothing AndAlso p.Media.Count > 0 Then m_Media = p.Media(0).Canonical
            End Set
        End Property
        ''' <summary>Canonical medium name; it must be one of the device's media (unchecked for "None").</summary>
        Public Property CanonicalMediaName As String
            Get
                Return m_Media
            End Get
            Set(value As String)
                Dim p = Plotter
                If p IsNot Nothing Then
                    Dim m = p.FindMedia(value)
                    If m Is Nothing Then Throw New COMException("Invalid input: medium " & value & " is not offered by " & p.Name, -2145386493)
                    m_Media = m.Canonical
                Else
                    m_Media = value
                End If
            End Set
        End Property
        Public PlotType As Integer = 5
        Public PaperUnits As Integer = 1
        Public PlotRotation As Integer
        Public PlotOrigin As Object = New Double() {0, 0}
        Public PlotWithPlotStyles As Boolean = True
        Public PlotHidden As Boolean
        Public CenterPlot As Boolean
        Public StyleSheet As String = ""
        Public PlotViewportsFirst As Boolean
        Public ScaleLineweights As Boolean
        Public PlotViewportBorders As Boolean
        Public PlotWithLineweights As Boolean = True
        Public UseStandardScale As Boolean = True
        Public StandardScale As Integer
        Friend WinMin As Double() = {0, 0}, WinMax As Double() = {0, 0}
        Friend ScaleNum As Double = 1, ScaleDen As Double = 1
        Friend IsModelType As Boolean

        Public ReadOnly Property ModelType As Boolean
            Get
                Return IsModelType
            End Get
        End Property

        Public Sub CopyFrom(pPlotConfig As Object)
            Dim s = CType(pPlotConfig, PlotSettingsBase)
            If s Is Me Then Return
            m_Config = s.m_Config : m_Media = s.m_Media : PlotType = s.PlotType
            PaperUnits = s.PaperUnits : PlotRotation = s.PlotRotation : PlotOrigin = Dbl(s.PlotOrigin)
            PlotWithPlotStyles = s.PlotWithPlotStyles : PlotHidden = s.PlotHidden : CenterPlot = s.CenterPlot
            StyleSheet = s.StyleSheet : PlotViewportsFirst = s.PlotViewportsFirst : ScaleLineweights = s.ScaleLineweights
            PlotViewportBorders = s.PlotViewportBorders : PlotWithLineweights = s.PlotWithLineweights
            UseStandardScale = s.UseStandardScale : StandardScale = s.StandardScale
            WinMin = CType(s.WinMin.Clone(), Double()) : WinMax = CType(s.WinMax.Clone(), Double())
            ScaleNum = s.ScaleNum : ScaleDen = s.ScaleDen
        End Sub

        Public Sub RefreshPlotDeviceInfo()
        End Sub

        Friend ReadOnly Property Plotter As PlotterInfo
            Get
                Return PlotterInfo.Find(ConfigName)
            End Get
        End Property
        Friend ReadOnly Property Media As MediaInfo
            Get
                Dim p = Plotter
                If p Is Nothing Then Return Nothing
                Return p.FindMedia(CanonicalMediaName)
            End Get
        End Property

        Public Function GetPlotDeviceNames() As Object
            Dim r As New List(Of Object) From {"None"}
            For Each p In AcadApplication.Plotters : r.Add(p.Name) : Next
            Return r.ToArray()
        End Function
        Public Function GetCanonicalMediaNames() As Object
            Dim r As New List(Of Object)
            Dim p = Plotter
            If p IsNot Nothing Then
                For Each m In p.Media : r.Add(m.Canonical) : Next
            Else
                r.Add("none_user_media")
            End If
            Return r.ToArray()
        End Function
        Public Function GetLocaleMediaName(Name As String) As String
            Dim p = Plotter
            If p IsNot Nothing Then
                Dim m = p.FindMedia(Name)
                If m IsNot Nothing Then Return m.Locale
            End If
            Return Name
        End Function
        Public Function GetPlotStyleTableNames() As Object
            Return New Object() {"monochrome.ctb", "Grayscale.ctb", "Screening 50%.ctb", "monochrome.stb"}
        End Function
        ''' <summary>GetPaperSize(ByRef w, ByRef h) in millimetres, as the medium lies (not rotated).</summary>
        Public Sub GetPaperSize(ByRef Width As Object, ByRef Height As Object)
            Dim m = Media
            If m Is Nothing Then Width = 0.0 : Height = 0.0 : Return
            Width = m.Width : Height = m.Height
        End Sub
        ''' <summary>GetPaperMargins(ByRef lowerLeft, ByRef upperRight): Double() {x, y} in millimetres.</summary>
        Public Sub GetPaperMargins(ByRef LowerLeft As Object, ByRef UpperRight As Object)
            Dim m = Media
            Dim mg = If(m Is Nothing, 0.0, m.Margin)
            LowerLeft = New Double() {mg, mg} : UpperRight = New Double() {mg, mg}
        End Sub
        Public Sub SetWindowToPlot(LowerLeft As Object, UpperRight As Object)
            Dim a = Dbl(LowerLeft), b = Dbl(UpperRight)
            WinMin = New Double() {a(0), a(1)} : WinMax = New Double() {b(0), b(1)}
        End Sub
        Public Sub SetCustomScale(Numerator As Double, Denominator As Double)
            ScaleNum = Numerator : ScaleDen = Denominator
        End Sub
    End Class

    ''' <summary>A layout tab (AcadLayout): Model (TabOrder 0) or a paper layout.</summary>
    Public Class AcadLayout
        Inherits PlotSettingsBase
        Friend BlockObj As AcadBlock
        Friend Tab As Integer

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbLayout"
            End Get
        End Property
        Friend ReadOnly Property IsModel As Boolean
            Get
                Return IsModelType
            End Get
        End Property
        Public ReadOnly Property Block As Object
            Get
                Return BlockObj
            End Get
        End Property
        Public Property TabOrder As Integer
            Get
                Return Tab
            End Get
            Set(value As Integer)
                If IsModel Then Return
                Dim list = Doc.LayoutsColl.Ordered()
                list.Remove(Me)
                list.Insert(Math.Max(1, Math.Min(value, list.Count)), Me)
                For i As Integer = 0 To list.Count - 1 : list(i).Tab = i : Next
            End Set
        End Property
        ''' <summary>Renaming to the name of another layout is an error, as in the CAD.</summary>
        Public Shadows Property Name As String
            Get
                Return MyBase.Name
            End Get
            Set(value As String)
                Dim l = If(Doc Is Nothing, Nothing, Doc.LayoutsColl.Find(value))
                If l IsNot Nothing AndAlso l IsNot Me Then Throw New COMException("Duplicate record name", -2145386405)
                MyBase.Name = value
            End Set
        End Property
        Public Overrides Sub Delete()
            If IsModel Then Throw New COMException("Model layout can not be deleted", -2145386420)
            Dim wasActive = (Doc.ActiveLayoutObj Is Me)
            Doc.LayoutsColl.List.Remove(Me)
            If BlockObj IsNot Nothing Then BlockObj.Delete()
            Dim list = Doc.LayoutsColl.Ordered()
            For i As Integer = 0 To list.Count - 1 : list(i).Tab = i : Next
            If list.Count = 1 Then Doc.LayoutsColl.Add("Layout1")
            If wasActive Then Doc.ActiveLayoutObj = Doc.LayoutsColl.Ordered()(If(Doc.LayoutsColl.List.Count > 1, 1, 0))
            MyBase.Delete()
        End Sub
    End Class

    ''' <summary>The Layouts collection.</summary>
    Public Class AcadLayouts
        Inherits AcadNamedCollection(Of AcadLayout)

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbDictionary"
            End Get
        End Property
        Friend Overrides Function ItemName(item As AcadLayout) As String
            Return item.Name
        End Function
        Friend Overrides Function Ordered() As List(Of AcadLayout)
            Dim l As New List(Of AcadLayout)(List)
            l.Sort(Function(a, b) a.Tab.CompareTo(b.Tab))
            Return l
        End Function
        ''' <summary>Adds a paper layout (new block) at the end of the tabs; an existing name is returned as is.</summary>
        Public Function Add(Name As String) As Object
            Dim l = Find(Name)
            If l IsNot Nothing Then Return l
            Return AddLayout(Name, False)
        End Function
        Friend Function AddLayout(name As String, model As Boolean) As AcadLayout
            Dim blkName As String
            If model Then
                blkName = "*Model_Space"
            Else
                Dim n As Integer = 0
                blkName = "*Paper_Space"
                While Doc.BlocksColl.Find(blkName) IsNot Nothing
                    blkName = "*Paper_Space" & n : n += 1
                End While
            End If
            Dim blk = Doc.BlocksColl.AddBlock(blkName, P3(0, 0))
            Dim l As New AcadLayout With {.Name = name, .IsModelType = model, .BlockObj = blk}
            l.PlotType = If(model, 0, 5)
            Doc.Register(l)
            l.OwnerObj = Me
            blk.LayoutObj = l
            Dim maxTab As Integer = -1
            For Each x In List : maxTab = Math.Max(maxTab, x.Tab) : Next
            l.Tab = If(model, 0, Math.Max(1, maxTab + 1))
            List.Add(l)
            Return l
        End Function
    End Class

    ''' <summary>A named page setup (AcadPlotConfiguration).</summary>
    Public Class AcadPlotConfiguration
        Inherits PlotSettingsBase
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbPlotSettings"
            End Get
        End Property
        Public Overrides Sub Delete()
            Doc.PlotConfigsColl.List.Remove(Me)
            MyBase.Delete()
        End Sub
    End Class

    Public Class AcadPlotConfigurations
        Inherits AcadNamedCollection(Of AcadPlotConfiguration)

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbDictionary"
            End Get
        End Property
        Friend Overrides Function ItemName(item As AcadPlotConfiguration) As String
            Return item.Name
        End Function
        Public Function Add(Name As String, Optional ModelType As Object = Nothing) As Object
            Dim p = Find(Name)
            If p IsNot Nothing Then Return p
            p = New AcadPlotConfiguration With {.Name = Name, .IsModelType = Not IsMissing(ModelType) AndAlso CBool(ModelType)}
            p.PlotType = If(p.IsModelType, 0, 5)
            Return AddNew(p)
        End Function
    End Class

    ''' <summary>One plot done by the stand-in: what was plotted and with which settings.</summary>
    Public Class PlotRecord
        Public Document As String = ""
        Friend Layout As String = ""
        Public Device As String = ""
        Public Media As String = ""
        Friend StyleSheet As String = ""
        Friend PlotType As Integer
        ''' <summary>Window corners {x, y} (meaningful when PlotType = 4, acWindow).</summary>
        Public WindowMin As Double() = {0, 0}
        Public WindowMax As Double() = {0, 0}
        Friend Rotation As Integer
        Friend UseStandardScale As Boolean
        Friend StandardScale As Integer
        Friend ScaleNumerator As Double = 1
        Friend ScaleDenominator As Double = 1
        Friend CenterPlot As Boolean
        Friend PaperUnits As Integer
        Friend Copies As Integer = 1
        ''' <summary>File written by PlotToFile or -PUBLISH; empty for PlotToDevice.</summary>
        Public FileName As String = ""
        ''' <summary>"PlotToFile", "PlotToDevice", "PUBLISH" or "PrintDrawing".</summary>
        Friend Kind As String = ""
        Public Overrides Function ToString() As String
            Return String.Format(Globalization.CultureInfo.InvariantCulture,
                "{0} doc={1} layout={2} device={3} media={4} style={5} type={6} window={7},{8};{9},{10} rotation={11} scale={12}:{13} std={14}/{15} file={16}",
                Kind, Document, Layout, Device, Media, StyleSheet, PlotType, WindowMin(0), WindowMin(1), WindowMax(0), WindowMax(1), Rotation, ScaleNumerator, ScaleDenominator, UseStandardScale, StandardScale, FileName)
        End Function
    End Class

    ''' <summary>Document.Plot (AcadPlot).</summary>
    Public Class AcadPlot
        Friend Doc As AcadDocument
        Public NumberOfCopies As Integer = 1
        Friend LayoutsToPlot As List(Of String)
        Private ReadOnly Custom As New Dictionary(Of String, CustomPlotSettings)(StringComparer.OrdinalIgnoreCase)

        Public Sub SetLayoutsToPlot(layoutList As Object)
            LayoutsToPlot = New List(Of String)
            For Each o In CType(layoutList, Array) : LayoutsToPlot.Add(CStr(o)) : Next
        End Sub
        ''' <summary>CustomPlotSettings(layout): the publish options object of that layout (RunPDFApp, IfFileExist).</summary>
        Public ReadOnly Property CustomPlotSettings(Optional layout As Object = Nothing) As Object
            Get
                Dim key = If(IsMissing(layout), "", Convert.ToString(If(TypeOf layout Is AcadLayout, CType(layout, AcadLayout).Name, layout)))
                Dim c As CustomPlotSettings = Nothing
                If Not Custom.TryGetValue(key, c) Then c = New CustomPlotSettings : Custom(key) = c
                Return c
            End Get
        End Property

        Private Function Targets() As List(Of AcadLayout)
            Dim r As New List(Of AcadLayout)
            If LayoutsToPlot IsNot Nothing Then
                For Each n In LayoutsToPlot
                    Dim l = Doc.LayoutsColl.Find(n)
                    If l IsNot Nothing Then r.Add(l)
                Next
                LayoutsToPlot = Nothing
            End If
            If r.Count = 0 Then r.Add(Doc.ActiveLayoutObj)
            Return r
        End Function

        Friend Shared Function Record(doc As AcadDocument, s As PlotSettingsBase, layoutName As String, device As String, kind As String, file As String, copies As Integer) As PlotRecord
            Dim rec As New PlotRecord With {
                .Document = doc.Name, .Layout = layoutName, .Device = device, .Media = s.CanonicalMediaName,
                .StyleSheet = s.StyleSheet, .PlotType = s.PlotType, .WindowMin = CType(s.WinMin.Clone(), Double()),
                .WindowMax = CType(s.WinMax.Clone(), Double()), .Rotation = s.PlotRotation, .UseStandardScale = s.UseStandardScale,
                .StandardScale = s.StandardScale, .ScaleNumerator = s.ScaleNum, .ScaleDenominator = s.ScaleDen,
                .CenterPlot = s.CenterPlot, .PaperUnits = s.PaperUnits, .Copies = copies, .FileName = file, .Kind = kind}
            SyncLock AcadApplication.Plots
                AcadApplication.Plots.Add(rec)
            End SyncLock
            If file <> "" Then
                Dim dir = IO.Path.GetDirectoryName(file)
                If dir <> "" AndAlso Not IO.Directory.Exists(dir) Then IO.Directory.CreateDirectory(dir)
                IO.File.WriteAllText(file, "%CadStandIn plot" & vbLf & rec.ToString() & vbLf)
            End If
            Return rec
        End Function

        ''' <summary>Output name: a name ending in "." or without extension gets the device's (.pdf for PDF devices, else .plt).</summary>
        Friend Shared Function OutputName(file As String, device As String) As String
            Dim ext = If(device.ToLowerInvariant().Contains("pdf"), ".pdf", ".plt")
            If file.EndsWith(".") Then Return file.TrimEnd("."c) & ext
            If IO.Path.GetExtension(file) = "" Then Return file & ext
            Return file
        End Function

        Public Function PlotToFile(plotFile As String, Optional plotConfig As Object = Nothing) As Boolean
            For Each l In Targets()
                Dim dev = If(IsMissing(plotConfig), l.ConfigName, CStr(plotConfig))
                Record(Doc, l, l.Name, dev, "PlotToFile", OutputName(plotFile, dev), NumberOfCopies)
            Next
            Return True
        End Function
        Public Function PlotToDevice(Optional plotConfig As Object = Nothing) As Boolean
            For Each l In Targets()
                Dim dev = If(IsMissing(plotConfig), l.ConfigName, CStr(plotConfig))
                Record(Doc, l, l.Name, dev, "PlotToDevice", "", NumberOfCopies)
            Next
            Return True
        End Function
    End Class

    Public Class CustomPlotSettings
        Public RunPDFApp As Boolean
        Public IfFileExist As Integer
    End Class

    ''' <summary>A medium of an installed plotter; sizes in millimetres.</summary>
    Friend Class MediaInfo
        Friend Canonical As String
        Friend Locale As String
        Friend Width As Double
        Friend Height As Double
        Friend Margin As Double
    End Class

    ''' <summary>An installed plotter (pc3) of the stand-in, with its media.</summary>
    Friend Class PlotterInfo
        Friend Name As String
        Friend Media As New List(Of MediaInfo)
        Friend Function FindMedia(name As String) As MediaInfo
            For Each m In Media
                If String.Equals(m.Canonical, name, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(m.Locale, name, StringComparison.OrdinalIgnoreCase) Then Return m
            Next
            Return Nothing
        End Function
        Friend Shared Function Find(name As String) As PlotterInfo
            For Each p In AcadApplication.Plotters
                If String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase) Then Return p
            Next
            Return Nothing
        End Function
        Friend Sub AddMedia(canonical As String, locale As String, w As Double, h As Double, margin As Double)
            Media.Add(New MediaInfo With {.Canonical = canonical, .Locale = locale, .Width = w, .Height = h, .Margin = margin})
        End Sub
        ''' <summary>"DWG To PDF.pc3" (ISO A4..A0, full bleed and with margins, both ways) and "Default Windows System Printer.pc3".</summary>
        Friend Shared Function Defaults() As List(Of PlotterInfo)
            Dim pdf As New PlotterInfo With {.Name = "DWG To PDF.pc3"}
            Dim sizes = New Object()() {New Object() {"A4", 210.0, 297.0}, New Object() {"A3", 297.0, 420.0}, New Object() {"A2", 420.0, 594.0}, New Object() {"A1", 594.0, 841.0}, New Object() {"A0", 841.0, 1189.0}}
            For Each s In sizes
                Dim a = CStr(s(0)), w = CDbl(s(1)), h = CDbl(s(2))
                For Each pair In New Double()() {New Double() {w, h}, New Double() {h, w}}
                    Dim dims = pair(0).ToString("0.00", Globalization.CultureInfo.InvariantCulture) & "_x_" & pair(1).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
                    Dim dimsL = pair(0).ToString("0.00", Globalization.CultureInfo.InvariantCulture) & " x " & pair(1).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
                    pdf.AddMedia("ISO_full_bleed_" & a & "_(" & dims & "_MM)", "ISO full bleed " & a & " (" & dimsL & " MM)", pair(0), pair(1), 0)
                    pdf.AddMedia("ISO_" & a & "_(" & dims & "_MM)", "ISO " & a & " (" & dimsL & " MM)", pair(0), pair(1), 5)
                Next
            Next
            ' User-defined sizes named like the program's default sheet templates (a pc3 carrying custom sizes).
            For Each u In New String() {"A0 1189 841", "A0x2 1682 1189", "A0x3 2523 1189", "A1 841 594", "A1x3 1783 841", "A1x4 2378 841",
                                        "A2 594 420", "A2x3 1261 594", "A2x4 1682 594", "A2x5 2102 594", "A3 420 297", "A3x3 891 420",
                                        "A3x4 1189 420", "A3x5 1486 420", "A3x6 1783 420", "A3x7 2080 420", "A4 297 210", "A4x3 630 297",
                                        "A4x4 841 297", "A4x5 1051 297", "A4x6 1261 297", "A4x7 1471 297", "A4x8 1682 297", "A4x9 1892 297"}
                Dim f = u.Split(" "c)
                pdf.AddMedia(f(0), f(0), ParseD(f(1)), ParseD(f(2)), 0)
            Next
            Dim win As New PlotterInfo With {.Name = "Default Windows System Printer.pc3"}
            win.AddMedia("A4", "A4", 210, 297, 4.23)
            win.AddMedia("A3", "A3", 297, 420, 4.23)
            win.AddMedia("Letter", "Letter", 215.9, 279.4, 4.23)
            Return New List(Of PlotterInfo) From {pdf, win}
        End Function
    End Class
End Namespace
