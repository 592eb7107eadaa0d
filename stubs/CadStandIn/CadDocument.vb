' STAND-IN for the CAD application ("AutoCAD.Application" ProgID), written for this project.
' A drawing held in memory (AcadDocument) and its tables: layers, text styles, dictionaries
' (table styles), custom properties (SummaryInfo), the active view, Utility (picks) and system variables.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.InteropServices

Namespace CadStandIn

    Public Class AcadDocument
        Inherits AcadObject

        Friend App As AcadApplication
        Friend FullPath As String = ""
        Friend Titled As Boolean
        Friend HwndValue As Long
        Friend NextHandle As Long = &H100
        Friend ReadOnly Registry As New Dictionary(Of Long, AcadObject)
        Friend BlocksColl As AcadBlocks
        Friend LayoutsColl As AcadLayouts
        Friend PlotConfigsColl As AcadPlotConfigurations
        Friend LayersColl As AcadLayers
        Friend StylesColl As AcadTextStyles
        Friend DictsColl As AcadDictionaries
        Friend SelSets As AcadSelectionSets
        Friend Summary As New AcadSummaryInfo
        Friend PlotObj As AcadPlot
        Friend UtilityObj As AcadUtility
        Friend ActiveLayoutObj As AcadLayout
        Friend ModelBlock As AcadBlock
        Friend Vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend View As New AcadViewport
        Friend Saved As Boolean = True
        Private m_MSpace As Boolean
        Private Shared HwndCounter As Long = 70000

        Public Sub New(app As AcadApplication)
            Me.App = app
            Doc = Me
            HwndCounter += 2
            HwndValue = HwndCounter
            BlocksColl = New AcadBlocks With {.Doc = Me}
            LayoutsColl = New AcadLayouts With {.Doc = Me}
            PlotConfigsColl = New AcadPlotConfigurations With {.Doc = Me}
            LayersColl = New AcadLayers With {.Doc = Me}
            StylesColl = New AcadTextStyles With {.Doc = Me}
            DictsColl = New AcadDictionaries With {.Doc = Me}
            SelSets = New AcadSelectionSets With {.Doc = Me}
            PlotObj = New AcadPlot With {.Doc = Me}
            UtilityObj = New AcadUtility With {.Doc = Me}
            For Each o As AcadObject In New AcadObject() {BlocksColl, LayoutsColl, PlotConfigsColl, LayersColl, StylesColl, DictsColl}
                Register(o)
            Next
            LayersColl.Add("0")
            StylesColl.Add("Standard")
            DictsColl.Item("ACAD_TABLESTYLE").AddObject("Standard", "AcDbTableStyle")
            Dim model = LayoutsColl.AddLayout("Model", True)
            ModelBlock = model.BlockObj
            ActiveLayoutObj = model
            For Each kv In New Object()() {
                New Object() {"WORLDUCS", 1}, New Object() {"VIEWDIR", P3(0, 0, 1)}, New Object() {"TARGET", P3(0, 0)},
                New Object() {"LAYOUTREGENCTL", 2}, New Object() {"PLOTTRANSPARENCYOVERRIDE", 1}, New Object() {"MODEMACRO", ""},
                New Object() {"DRAWORDERCTL", 3}, New Object() {"CTABLESTYLE", "Standard"}, New Object() {"CELWEIGHT", -1},
                New Object() {"CELTYPE", "ByLayer"}, New Object() {"CECOLOR", "BYLAYER"}, New Object() {"CANNOSCALE", "1:1"},
                New Object() {"FILEDIA", 1}, New Object() {"BACKGROUNDPLOT", 2}, New Object() {"PEDITACCEPT", 0},
                New Object() {"PDFSHX", 1}, New Object() {"SECURELOAD", 1}, New Object() {"PLINETYPE", 2}, New Object() {"GSCALE", 1},
                New Object() {"DGNIMPORTMODE", 1}, New Object() {"PDFIMPORTMODE", 0}, New Object() {"PDFIMPORTLAYERS", 0},
                New Object() {"PDFIMPORTFILTER", 0}, New Object() {"PDFIMPORTIMAGEPATH", ""}, New Object() {"CMDECHO", 1},
                New Object() {"INSUNITS", 4}, New Object() {"LUNITS", 2}, New Object() {"DIMSCALE", 1.0}, New Object() {"LTSCALE", 1.0}}
                Vars(CStr(kv(0))) = kv(1)
            Next
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbDatabase"
            End Get
        End Property

        ' ---- registry of handles ----
        Friend Sub Register(o As AcadObject, Optional handle As Long = 0)
            If handle <> 0 Then
                ' A handle given by a file wins: an object already holding it moves to a new one.
                Dim other As AcadObject = Nothing
                If Registry.TryGetValue(handle, other) AndAlso other IsNot o Then
                    other.HandleValue = NextHandle : NextHandle += 1
                    Registry(other.HandleValue) = other
                End If
                If o.Doc Is Me AndAlso Registry.ContainsKey(o.HandleValue) AndAlso Registry(o.HandleValue) Is o Then Registry.Remove(o.HandleValue)
                o.HandleValue = handle
            ElseIf o.HandleValue = 0 OrElse (Registry.ContainsKey(o.HandleValue) AndAlso Registry(o.HandleValue) IsNot o) Then
                o.HandleValue = NextHandle
            End If
            o.Doc = Me
            Registry(o.HandleValue) = o
            If o.HandleValue >= NextHandle Then NextHandle = o.HandleValue + 1
        End Sub
        Friend Sub Unregister(o As AcadObject)
            If Registry.ContainsKey(o.HandleValue) AndAlso Registry(o.HandleValue) Is o Then Registry.Remove(o.HandleValue)
            o.Doc = Nothing
        End Sub
        Friend Function FindHandle(h As String) As AcadObject
            Dim v As Long
            If Not Long.TryParse(h.Trim(), Globalization.NumberStyles.HexNumber, Globalization.CultureInfo.InvariantCulture, v) Then Return Nothing
            Dim o As AcadObject = Nothing
            If Registry.TryGetValue(v, o) Then Return o
            Return Nothing
        End Function

        ''' <summary>HandleToObject(handle): the object, or a COM error when no object has that handle.</summary>
        Public Function HandleToObject(Handle As String) As Object
            Dim o = FindHandle(Handle)
            If o Is Nothing Then Throw New COMException("Unknown handle " & Handle, -2145386484)
            Return o
        End Function
        Public Function ObjectIdToObject(ObjectID As Object) As Object
            Dim id = Convert.ToInt64(ObjectID, Globalization.CultureInfo.InvariantCulture)
            Dim o As AcadObject = Nothing
            If Registry.TryGetValue(id - IdBase, o) Then Return o
            Throw New COMException("Unknown object id " & id, -2145386484)
        End Function

        ' ---- identity ----
        Public ReadOnly Property Name As String
            Get
                Return IO.Path.GetFileName(FullPath)
            End Get
        End Property
        Public ReadOnly Property Path As String
            Get
                If Not Titled Then Return ""
                Return IO.Path.GetDirectoryName(FullPath)
            End Get
        End Property
        Public ReadOnly Property HWND As Long
            Get
                Return HwndValue
            End Get
        End Property
        Public ReadOnly Property Application As Object
            Get
                Return App
            End Get
        End Property

        ' ---- collections ----
        Public ReadOnly Property Blocks As Object
            Get
                Return BlocksColl
            End Get
        End Property
        Public ReadOnly Property Layouts As Object
            Get
                Return LayoutsColl
            End Get
        End Property
        Public ReadOnly Property PlotConfigurations As Object
            Get
                Return PlotConfigsColl
            End Get
        End Property
        Public ReadOnly Property Layers As Object
            Get
                Return LayersColl
            End Get
        End Property
        Public ReadOnly Property TextStyles As Object
            Get
                Return StylesColl
            End Get
        End Property
        Public ReadOnly Property Dictionaries As Object
            Get
                Return DictsColl
            End Get
        End Property
        Public ReadOnly Property SelectionSets As Object
            Get
                Return SelSets
            End Get
        End Property
        Public ReadOnly Property SummaryInfo As Object
            Get
                Return Summary
            End Get
        End Property
        Public ReadOnly Property Plot As Object
            Get
                Return PlotObj
            End Get
        End Property
        Public ReadOnly Property Utility As Object
            Get
                Return UtilityObj
            End Get
        End Property
        Public ReadOnly Property ModelSpace As Object
            Get
                Return ModelBlock
            End Get
        End Property
        ''' <summary>The block of the active paper layout, or of the first paper layout when Model is active.</summary>
        Public ReadOnly Property PaperSpace As Object
            Get
                Return PaperLayout().BlockObj
            End Get
        End Property
        Friend Function PaperLayout() As AcadLayout
            If Not ActiveLayoutObj.IsModel Then Return ActiveLayoutObj
            Dim list = LayoutsColl.Ordered()
            If list.Count < 2 Then LayoutsColl.Add("Layout1") : list = LayoutsColl.Ordered()
            Return list(1)
        End Function
        ''' <summary>Model space and every layout's block (what "select all" covers).</summary>
        Friend Function SpaceBlocks() As List(Of AcadBlock)
            Dim r As New List(Of AcadBlock)
            For Each l In LayoutsColl.Ordered() : r.Add(l.BlockObj) : Next
            Return r
        End Function
        ''' <summary>The space where window/crossing picks happen.</summary>
        Friend Function CurrentSpaceBlock() As AcadBlock
            If ActiveLayoutObj.IsModel OrElse m_MSpace Then Return ModelBlock
            Return ActiveLayoutObj.BlockObj
        End Function

        ' ---- active things ----
        Public Property ActiveLayout As Object
            Get
                Return ActiveLayoutObj
            End Get
            Set(value As Object)
                ActiveLayoutObj = CType(value, AcadLayout)
                m_MSpace = False
            End Set
        End Property
        ''' <summary>1 = model space (Model tab or a viewport entered), 0 = paper space.</summary>
        Public Property ActiveSpace As Integer
            Get
                Return If(ActiveLayoutObj.IsModel OrElse m_MSpace, 1, 0)
            End Get
            Set(value As Integer)
                If value = 1 Then
                    If Not ActiveLayoutObj.IsModel Then ActiveLayoutObj = LayoutsColl.Find("Model")
                Else
                    If ActiveLayoutObj.IsModel Then ActiveLayoutObj = PaperLayout()
                    m_MSpace = False
                End If
            End Set
        End Property
        Public Property MSpace As Boolean
            Get
                Return m_MSpace
            End Get
            Set(value As Boolean)
                If Not ActiveLayoutObj.IsModel Then m_MSpace = value
            End Set
        End Property
        Friend ActiveLayerName As String = "0"
        Public Property ActiveLayer As Object
            Get
                Return LayersColl.Find(ActiveLayerName)
            End Get
            Set(value As Object)
                ActiveLayerName = CType(value, AcadLayer).Name
            End Set
        End Property
        Friend ActiveStyleName As String = "Standard"
        Public Property ActiveTextStyle As Object
            Get
                Return StylesColl.Find(ActiveStyleName)
            End Get
            Set(value As Object)
                ActiveStyleName = CType(value, AcadTextStyle).Name
            End Set
        End Property
        Friend ReadOnly Property ActiveTableStyleName As String
            Get
                Return CStr(Vars("CTABLESTYLE"))
            End Get
        End Property
        Public Property ActiveViewport As Object
            Get
                Return View
            End Get
            Set(value As Object)
                View = CType(value, AcadViewport)
                Vars("VIEWDIR") = Pt3(View.Direction)
            End Set
        End Property

        ' ---- variables ----
        Public Function GetVariable(Name As String) As Object
            Select Case Name.ToUpperInvariant()
                Case "CTAB" : Return ActiveLayoutObj.Name
                Case "TILEMODE" : Return If(ActiveLayoutObj.IsModel, 1, 0)
                Case "CVPORT" : Return If(ActiveSpace = 1, 2, 1)
                Case "CLAYER" : Return ActiveLayerName
                Case "TEXTSTYLE" : Return ActiveStyleName
                Case "DWGNAME" : Return Me.Name
                Case "DWGPREFIX" : Return If(Titled, Path & IO.Path.DirectorySeparatorChar, "")
                Case "DWGTITLED" : Return If(Titled, 1, 0)
                Case "VIEWCTR" : Return CType(View.CenterPt.Clone(), Double())
                Case "VIEWSIZE" : Return View.Height
                Case "SCREENSIZE" : Return New Double() {View.Width, View.Height}
                Case "DBMOD" : Return If(Saved, 0, 1)
            End Select
            Dim v As Object = Nothing
            If Vars.TryGetValue(Name, v) Then Return v
            Throw New COMException("Unknown system variable " & Name, -2147024809)
        End Function
        Public Sub SetVariable(Name As String, Value As Object)
            Select Case Name.ToUpperInvariant()
                Case "CTAB"
                    Dim l = LayoutsColl.Find(CStr(Value))
                    If l Is Nothing Then Throw New COMException("Unknown layout", -2147024809)
                    ActiveLayout = l : Return
                Case "TILEMODE" : ActiveSpace = If(Convert.ToInt32(Value) = 1, 1, 0) : Return
                Case "CLAYER" : ActiveLayerName = CStr(Value) : Return
                Case "TEXTSTYLE" : ActiveStyleName = CStr(Value) : Return
            End Select
            Vars(Name) = Value
        End Sub

        ' ---- commands ----
        ''' <summary>SendCommand(text): recorded in AcadApplication.Commands; the commands the program reads back are carried out (CadCommands).</summary>
        Public Sub SendCommand(Command As String)
            CadCommands.Run(Me, Command)
        End Sub
        Public Sub PostCommand(Command As String)
            CadCommands.Run(Me, Command)
        End Sub

        ' ---- document actions ----
        Public Sub Activate()
            App.ActiveDoc = Me
        End Sub
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional FileName As Object = Nothing)
            If Not IsMissing(SaveChanges) AndAlso CBool(SaveChanges) Then
                If Not IsMissing(FileName) AndAlso CStr(FileName) <> "" Then SaveAs(CStr(FileName)) Else Save()
            End If
            App.DocsColl.Remove(Me)
        End Sub
        Public Sub Save()
            If Not Titled Then Throw New COMException("Drawing has no file name", -2145386390)
            CadFile.Save(Me, FullPath)
            Saved = True
        End Sub
        Public Sub SaveAs(FullFileName As String, Optional SaveAsType As Object = Nothing, Optional vSecurityParams As Object = Nothing)
            CadFile.Save(Me, FullFileName)
            FullPath = IO.Path.GetFullPath(FullFileName) : Titled = True : Saved = True
        End Sub
        ''' <summary>WBlock(file, selection set): a new drawing file holding those entities in model space.</summary>
        Public Sub WBlock(FileName As String, SelectionSet As Object)
            Dim nd As New AcadDocument(App)
            Dim ss = CType(SelectionSet, AcadSelectionSet)
            For Each e In ss.Items
                CopyNeeds(e, nd)
                nd.ModelBlock.AddEntity(e.CloneEntity())
            Next
            CadFile.Save(nd, FileName)
        End Sub
        Private Sub CopyNeeds(e As AcadEntity, nd As AcadDocument)
            If nd.LayersColl.Find(e.Layer) Is Nothing Then
                Dim l = LayersColl.Find(e.Layer)
                Dim nl = CType(nd.LayersColl.Add(e.Layer), AcadLayer)
                If l IsNot Nothing Then nl.CopySettings(l)
            End If
            Dim br = TryCast(e, AcadBlockReference)
            If br IsNot Nothing AndAlso nd.BlocksColl.Find(br.Name) Is Nothing Then
                Dim def = br.Definition
                If def IsNot Nothing Then
                    Dim nb = nd.BlocksColl.AddBlock(def.Name, def.Origin)
                    nb.IsXRef = def.IsXRef : nb.Path = def.Path
                    For Each de In def.Entities
                        CopyNeeds(de, nd)
                        nb.AddEntity(de.CloneEntity())
                    Next
                End If
            End If
        End Sub
        ''' <summary>Import(file, point, scale): a stand-in drawing file's model space entities, scaled and moved to the point.</summary>
        Public Function Import(FileName As String, InsertionPoint As Object, ScaleFactor As Double) As Object
            Dim src = CadFile.Load(App, FileName)
            Dim p = Pt3(InsertionPoint)
            Dim xf As New Xform With {.InsX = p(0), .InsY = p(1), .SX = ScaleFactor, .SY = ScaleFactor}
            For Each e In src.ModelBlock.Entities
                src.CopyNeeds(e, Me)
                Dim c = e.CloneEntity()
                c.Transform(xf)
                CurrentSpaceBlock().AddEntity(c)
            Next
            Return Nothing
        End Function
        ''' <summary>CopyObjects(objects[, owner]): copies into the owner block (default: each object's own block).</summary>
        Public Function CopyObjects(Objects As Object, Optional Owner As Object = Nothing, Optional IdPairs As Object = Nothing) As Object
            Dim res As New List(Of Object)
            For Each o In CType(Objects, Array)
                Dim e = TryCast(o, AcadEntity)
                If e Is Nothing Then Continue For
                Dim target = If(IsMissing(Owner), TryCast(e.OwnerObj, AcadBlock), TryCast(Owner, AcadBlock))
                Dim c = e.CloneEntity()
                If target Is Nothing Then target = CurrentSpaceBlock()
                If target.Doc IsNot e.Doc Then CType(e.Doc, AcadDocument).CopyNeeds(e, target.Doc)
                target.AddEntity(c)
                res.Add(c)
            Next
            Return res.ToArray()
        End Function
        Public Sub Regen(WhichViewports As Integer)
        End Sub
        Public Sub PrintDrawing(Optional Copies As Object = Nothing)
            Dim l = ActiveLayoutObj
            AcadPlot.Record(Me, l, l.Name, l.ConfigName, "PrintDrawing", "", If(IsMissing(Copies), 1, Convert.ToInt32(Copies)))
        End Sub
    End Class

    ''' <summary>The view of a document (ActiveViewport): centre, height, width of the visible area.</summary>
    Public Class AcadViewport
        Public Direction As Object = P3(0, 0, 1)
        Public Target As Object = P3(0, 0)
        Friend CenterPt As Double() = P3(210, 148.5)
        Public Height As Double = 450
        Public Width As Double = 800
        Public Property Center As Object
            Get
                Return New Double() {CenterPt(0), CenterPt(1)}
            End Get
            Set(value As Object)
                CenterPt = Pt3(value)
            End Set
        End Property
        Friend Sub ZoomTo(r As Double())
            If r Is Nothing Then Return
            CenterPt = P3((r(0) + r(2)) / 2, (r(1) + r(3)) / 2)
            Dim w = Math.Max(r(2) - r(0), 1), h = Math.Max(r(3) - r(1), 1)
            Dim ratio = Width / Height
            If w / h > ratio Then h = w / ratio
            Width = h * ratio : Height = h
        End Sub
    End Class

    Public Class AcadLayer
        Inherits AcadObject
        Public Name As String = ""
        Public Freeze As Boolean
        Public Lock As Boolean
        Public LayerOn As Boolean = True
        Public Color As Integer = 7
        Public LineWeight As Integer = -3
        Public Linetype As String = "Continuous"
        Public Plottable As Boolean = True
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbLayerTableRecord"
            End Get
        End Property
        Friend Sub CopySettings(l As AcadLayer)
            Freeze = l.Freeze : Lock = l.Lock : LayerOn = l.LayerOn : Color = l.Color
            LineWeight = l.LineWeight : Linetype = l.Linetype : Plottable = l.Plottable
        End Sub
        Public Overrides Sub Delete()
            If Name = "0" OrElse String.Equals(Name, Doc.ActiveLayerName, StringComparison.OrdinalIgnoreCase) Then Throw New COMException("Layer can not be deleted", -2145386420)
            Doc.LayersColl.List.Remove(Me)
            MyBase.Delete()
        End Sub
    End Class

    Public Class AcadLayers
        Inherits AcadNamedCollection(Of AcadLayer)
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbLayerTable"
            End Get
        End Property
        Friend Overrides Function ItemName(item As AcadLayer) As String
            Return item.Name
        End Function
        Public Function Add(Name As String) As Object
            Dim l = Find(Name)
            If l IsNot Nothing Then Return l
            Return AddNew(New AcadLayer With {.Name = Name})
        End Function
    End Class

    Public Class AcadTextStyle
        Inherits AcadObject
        Public Name As String = ""
        Public FontFile As String = "txt.shx"
        Public Height As Double
        Public Width As Double = 1
        Public ObliqueAngle As Double
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbTextStyleTableRecord"
            End Get
        End Property
        Public Sub SetFont(Typeface As String, Bold As Boolean, Italic As Boolean, CharSet As Integer, PitchAndFamily As Integer)
            If Typeface <> "" Then FontFile = ""
        End Sub
    End Class

    Public Class AcadTextStyles
        Inherits AcadNamedCollection(Of AcadTextStyle)
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbTextStyleTable"
            End Get
        End Property
        Friend Overrides Function ItemName(item As AcadTextStyle) As String
            Return item.Name
        End Function
        Public Function Add(Name As String) As Object
            Dim s = Find(Name)
            If s IsNot Nothing Then Return s
            Return AddNew(New AcadTextStyle With {.Name = Name})
        End Function
    End Class

    ''' <summary>A table style (AcDbTableStyle) in the ACAD_TABLESTYLE dictionary.</summary>
    Public Class AcadTableStyle
        Inherits AcadObject
        Public Name As String = ""
        Public HorzCellMargin As Double = 1.5
        Public VertCellMargin As Double = 1.5
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbTableStyle"
            End Get
        End Property
        Public Sub SetGridLineWeight(gridLineTypes As Integer, rowTypes As Integer, Lineweight As Integer)
        End Sub
        Public Sub SetGridVisibility(gridLineTypes As Integer, rowTypes As Integer, bValue As Boolean)
        End Sub
        Public Sub SetAlignment(rowTypes As Integer, cellAlignment As Integer)
        End Sub
        Public Sub SetTextStyle(rowTypes As Integer, bstrName As String)
        End Sub
        Public Sub SetTextHeight(rowTypes As Integer, TextHeight As Double)
        End Sub
    End Class

    ''' <summary>A named object dictionary (AcadDictionary), e.g. ACAD_TABLESTYLE.</summary>
    Public Class AcadDictionary
        Inherits AcadObject
        Implements IEnumerable
        Friend Name As String = ""
        Friend Entries As New List(Of KeyValuePair(Of String, AcadObject))
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbDictionary"
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Entries.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    For Each kv In Entries
                        If String.Equals(kv.Key, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return kv.Value
                    Next
                    Throw New COMException("Key not found", -2145386476)
                End If
                Return Entries(Convert.ToInt32(Index)).Value
            End Get
        End Property
        Public Function AddObject(Keyword As String, ObjectName As String) As Object
            For Each kv In Entries
                If String.Equals(kv.Key, Keyword, StringComparison.OrdinalIgnoreCase) Then Return kv.Value
            Next
            Dim o As AcadObject
            If ObjectName.IndexOf("TableStyle", StringComparison.OrdinalIgnoreCase) >= 0 Then
                o = New AcadTableStyle With {.Name = Keyword}
            Else
                o = New AcadDictionary With {.Name = Keyword}
            End If
            Doc.Register(o)
            o.OwnerObj = Me
            Entries.Add(New KeyValuePair(Of String, AcadObject)(Keyword, o))
            Return o
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim l As New List(Of Object)
            For Each kv In Entries : l.Add(kv.Value) : Next
            Return l.GetEnumerator()
        End Function
    End Class

    Public Class AcadDictionaries
        Inherits AcadObject
        Implements IEnumerable
        Friend Dicts As New List(Of AcadDictionary)
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbDictionary"
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Dicts.Count
            End Get
        End Property
        ''' <summary>Item(name): the dictionary of that name (made on first use).</summary>
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then Return Add(CStr(Index))
                Return Dicts(Convert.ToInt32(Index))
            End Get
        End Property
        Friend Function Add(Name As String) As AcadDictionary
            For Each d In Dicts
                If String.Equals(d.Name, Name, StringComparison.OrdinalIgnoreCase) Then Return d
            Next
            Dim nd As New AcadDictionary With {.Name = Name}
            Doc.Register(nd)
            nd.OwnerObj = Me
            Dicts.Add(nd)
            Return nd
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Dicts.ToArray().GetEnumerator()
        End Function
    End Class

    ''' <summary>Drawing properties: the custom (key, value) list.</summary>
    Public Class AcadSummaryInfo
        Friend Custom As New List(Of KeyValuePair(Of String, String))

        Public ReadOnly Property NumCustomInfo As Integer
            Get
                Return Custom.Count
            End Get
        End Property
        Public Sub AddCustomInfo(key As String, Value As String)
            For Each kv In Custom
                If String.Equals(kv.Key, key, StringComparison.OrdinalIgnoreCase) Then Throw New COMException("Duplicate key", -2145386405)
            Next
            Custom.Add(New KeyValuePair(Of String, String)(key, Value))
        End Sub
        Public Sub GetCustomByIndex(Index As Integer, ByRef pKey As Object, ByRef pValue As Object)
            pKey = Custom(Index).Key : pValue = Custom(Index).Value
        End Sub
        Public Sub RemoveCustomByIndex(Index As Integer)
            Custom.RemoveAt(Index)
        End Sub
    End Class

    ''' <summary>Document.Utility: picks come from AcadApplication.Picks; an empty queue acts as a cancelled pick.</summary>
    Public Class AcadUtility
        Friend Doc As AcadDocument
        ''' <summary>Messages given to Prompt.</summary>
        Friend Shared Prompts As New List(Of String)

        Public Function GetPoint(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Object
            Dim p = AcadApplication.NextPick()
            If TypeOf p Is String Then Throw New COMException("Point expected", -2147352567)
            Return Pt3(p)
        End Function
        ''' <summary>GetDistance([base], [prompt]): a queued number, or the distance from base (or the next queued point) to a queued point.</summary>
        Public Function GetDistance(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Double
            Dim p = AcadApplication.NextPick()
            If TypeOf p Is Double OrElse TypeOf p Is Integer Then Return Convert.ToDouble(p)
            If TypeOf p Is String Then Throw New COMException("Distance expected", -2147352567)
            Dim a = If(IsMissing(Point), Pt3(p), Pt3(Point))
            Dim b = If(IsMissing(Point), Pt3(AcadApplication.NextPick()), Pt3(p))
            Return Math.Sqrt((a(0) - b(0)) ^ 2 + (a(1) - b(1)) ^ 2)
        End Function
        ''' <summary>GetEntity(ByRef object, ByRef pickPoint[, prompt]): a queued handle (String).</summary>
        Public Sub GetEntity(ByRef [Object] As Object, ByRef PickedPoint As Object, Optional Prompt As Object = Nothing)
            Dim p = AcadApplication.NextPick()
            If Not TypeOf p Is String Then Throw New COMException("Entity expected", -2147352567)
            Dim e = TryCast(Doc.FindHandle(CStr(p)), AcadEntity)
            If e Is Nothing Then Throw New COMException("Nothing picked", -2147352567)
            [Object] = e
            Dim ex = Extents(e.Shapes())
            PickedPoint = If(ex Is Nothing, P3(0, 0), P3(ex(0), ex(1)))
        End Sub
        Public Sub Prompt(Message As String)
            Prompts.Add(Message)
        End Sub
        Public Function TranslateCoordinates(Point As Object, FromCoordSystem As Integer, ToCoordSystem As Integer, Displacement As Integer, Optional OCSNormal As Object = Nothing) As Object
            Return Pt3(Point)
        End Function
        Public Function CreateTypedArrayFromJSArray(Type As Integer, JSArray As Object) As Object
            Return Dbl(JSArray)
        End Function
    End Class
End Namespace
