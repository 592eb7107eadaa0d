' STAND-IN for the CAD application ("AutoCAD.Application" ProgID), written for this project.
' The application object the program gets from the maker's-library stand-in (CreateObjectCAD /
' GetObjectCAD) or from VB CreateObject("AutoCAD.Application"). No CAD is rebuilt: drawings live in
' memory and are read from / written to the plain text format of CadFile.vb.
'
' What a caller (a test) uses, all Shared:
'   AcadApplication.Plots     - List(Of PlotRecord): every PlotToFile / PlotToDevice / -PUBLISH sheet / PrintDrawing
'   AcadApplication.Commands  - List(Of String): every SendCommand / PostCommand text, as sent
'   AcadApplication.Picks     - Queue(Of Object): what a person would pick: Double() points (GetPoint,
'                               SelectOnScreen window = two points), Strings of handles ("1A" for GetEntity,
'                               "1A,2B" for SelectOnScreen), numbers for GetDistance
'   AcadApplication.Current   - the last application started
'   AcadApplication.Reset()   - clears the lists and the queue
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.InteropServices

Namespace CadStandIn

    <ComVisible(True)>
    <ProgId("AutoCAD.Application")>
    Public Class AcadApplication
        Public Shared ReadOnly Plots As New List(Of PlotRecord)
        Public Shared ReadOnly Commands As New List(Of String)
        Public Shared ReadOnly Picks As New Queue(Of Object)
        Friend Shared ReadOnly Plotters As List(Of PlotterInfo) = PlotterInfo.Defaults()
        Public Shared Current As AcadApplication

        Friend DocsColl As AcadDocuments
        Friend ActiveDoc As AcadDocument
        Private ReadOnly Prefs As AcadPreferences
        Public Visible As Boolean
        Public WindowState As Integer = 3
        Public ReadOnly Property PlotManager As New PlotManagerInfo

        Public Sub New()
            DocsColl = New AcadDocuments With {.App = Me}
            Prefs = New AcadPreferences
            Current = Me
        End Sub

        ''' <summary>Empties Plots, Commands, Picks and the prompt list.</summary>
        Public Shared Sub Reset()
            SyncLock Plots
                Plots.Clear()
            End SyncLock
            Commands.Clear()
            Picks.Clear()
            AcadUtility.Prompts.Clear()
        End Sub
        Public Shared Sub EnqueuePoint(x As Double, y As Double)
            Picks.Enqueue(New Double() {x, y, 0})
        End Sub
        Public Shared Sub EnqueueHandles(ParamArray handleList() As String)
            Picks.Enqueue(String.Join(",", handleList))
        End Sub
        Friend Shared Function NextPick() As Object
            If Picks.Count = 0 Then Throw New COMException("User input is cancelled", -2147352567)
            Return Picks.Dequeue()
        End Function

        Public ReadOnly Property Application As Object
            Get
                Return Me
            End Get
        End Property
        Public ReadOnly Property Documents As Object
            Get
                Return DocsColl
            End Get
        End Property
        Public Property ActiveDocument As Object
            Get
                Return ActiveDoc
            End Get
            Set(value As Object)
                ActiveDoc = CType(value, AcadDocument)
            End Set
        End Property
        Public ReadOnly Property Preferences As Object
            Get
                Return Prefs
            End Get
        End Property
        ''' <summary>"24.1s (LMS Tech)": the program reads this as the 2022 release.</summary>
        Public ReadOnly Property Version As String
            Get
                Return "24.1s (LMS Tech)"
            End Get
        End Property
        Public ReadOnly Property Caption As String
            Get
                Return "CAD stand-in" & If(ActiveDoc Is Nothing, "", " - [" & ActiveDoc.Name & "]")
            End Get
        End Property
        Public Function GetAcadState() As Object
            Return New AcadState
        End Function
        Public Function GetGcadState() As Object
            Return New AcadState
        End Function
        Public Function GetZcadState() As Object
            Return New AcadState
        End Function
        Public Function GetState() As Object
            Return New AcadState
        End Function
        Public Sub Quit()
            DocsColl.List.Clear()
            ActiveDoc = Nothing
        End Sub

        ' ---- zoom on the active document's view ----
        Public Sub ZoomExtents()
            If ActiveDoc Is Nothing Then Return
            Dim all As New List(Of Shape)
            For Each e In ActiveDoc.CurrentSpaceBlock().Entities : all.AddRange(e.Shapes()) : Next
            ActiveDoc.View.ZoomTo(Extents(all))
        End Sub
        Public Sub ZoomWindow(LowerLeft As Object, UpperRight As Object)
            If ActiveDoc Is Nothing Then Return
            ActiveDoc.View.ZoomTo(Rect(LowerLeft, UpperRight))
        End Sub
        Public Sub ZoomScaled(scale As Double, ScaleType As Integer)
            If ActiveDoc Is Nothing OrElse scale = 0 Then Return
            ActiveDoc.View.Height /= scale : ActiveDoc.View.Width /= scale
        End Sub
        Public Sub ZoomCenter(Center As Object, Magnify As Double)
            If ActiveDoc Is Nothing Then Return
            ActiveDoc.View.CenterPt = Pt3(Center)
            If Magnify > 0 Then
                Dim ratio = ActiveDoc.View.Width / ActiveDoc.View.Height
                ActiveDoc.View.Height = Magnify : ActiveDoc.View.Width = Magnify * ratio
            End If
        End Sub
        Public Sub Regen(WhichViewports As Integer)
        End Sub
    End Class

    Public Class AcadState
        Public ReadOnly Property IsQuiescent As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    ''' <summary>Application.PlotManager (window plot of other brands): keeps what it is given.</summary>
    Public Class PlotManagerInfo
        Public Area As Integer
        Friend Window As Double() = {0, 0, 0, 0}
        Public Sub SetWindow(x1 As Double, y1 As Double, x2 As Double, y2 As Double)
            Window = New Double() {x1, y1, x2, y2}
        End Sub
    End Class

    ''' <summary>The open drawings (AcadDocuments).</summary>
    Public Class AcadDocuments
        Implements IEnumerable
        Friend App As AcadApplication
        Friend List As New List(Of AcadDocument)
        Private Shared Untitled As Integer = 0

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    For Each d In List
                        If String.Equals(d.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return d
                    Next
                    Throw New COMException("Key not found", -2145386476)
                End If
                Return List(Convert.ToInt32(Index))
            End Get
        End Property
        ''' <summary>Open(path[, readOnly]): reads a drawing file of the stand-in's text format and makes it active.</summary>
        Public Function Open(Name As String, Optional [ReadOnly] As Object = Nothing, Optional Password As Object = Nothing) As Object
            Dim d = CadFile.Load(App, Name)
            List.Add(d)
            App.ActiveDoc = d
            Return d
        End Function
        ''' <summary>Add([template]): a new untitled drawing (from a template file of the stand-in's format when it exists).</summary>
        Public Function Add(Optional TemplateName As Object = Nothing) As Object
            Dim d As AcadDocument
            If Not IsMissing(TemplateName) AndAlso IO.File.Exists(CStr(TemplateName)) Then
                d = CadFile.Load(App, CStr(TemplateName))
            Else
                d = New AcadDocument(App)
                d.LayoutsColl.Add("Layout1")
            End If
            Untitled += 1
            d.FullPath = IO.Path.Combine(Environment.CurrentDirectory, "Drawing" & Untitled & ".dwg")
            d.Titled = False
            List.Add(d)
            App.ActiveDoc = d
            Return d
        End Function
        Public Sub Close()
            List.Clear()
            App.ActiveDoc = Nothing
        End Sub
        Friend Sub Remove(d As AcadDocument)
            List.Remove(d)
            If App.ActiveDoc Is d Then App.ActiveDoc = If(List.Count > 0, List(List.Count - 1), Nothing)
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToArray().GetEnumerator()
        End Function
    End Class

    Public Class AcadPreferences
        Public ReadOnly Property Files As New AcadPreferencesFiles
        Public ReadOnly Property Display As New AcadPreferencesDisplay
        Public ReadOnly Property OpenSave As New AcadPreferencesOpenSave
        Public ReadOnly Property System As New AcadPreferencesSystem
    End Class

    ''' <summary>Folders of the stand-in: under the temp folder, CadStandIn\Plotters holds an empty .pc3 per installed plotter.</summary>
    Public Class AcadPreferencesFiles
        Public SupportPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "CadStandIn", "Support")
        Public TemplateDwgPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "CadStandIn", "Template")
        Public ReadOnly Property PrinterConfigPath As String
            Get
                Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "CadStandIn", "Plotters")
                IO.Directory.CreateDirectory(dir)
                For Each p In AcadApplication.Plotters
                    Dim f = IO.Path.Combine(dir, p.Name)
                    If Not IO.File.Exists(f) Then IO.File.WriteAllText(f, "")
                Next
                Return dir
            End Get
        End Property
    End Class
    Public Class AcadPreferencesDisplay
        Public LayoutCreateViewport As Boolean = True
    End Class
    Public Class AcadPreferencesOpenSave
        ''' <summary>acNative = 36 (2018 format).</summary>
        Public SaveAsType As Integer = 36
    End Class
    Public Class AcadPreferencesSystem
        Public DisplayOLEScale As Boolean = True
    End Class
End Namespace
