' STAND-IN for the CAD application ("AutoCAD.Application" ProgID), written for this project.
' Drawing objects: the common object/entity members and every entity kind the program touches.
' Points are Double() {x, y, z}; coordinate lists are flat Double(); object lists are Object().
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.InteropServices

Namespace CadStandIn

    ''' <summary>Anything with a handle in a drawing (AcadObject).</summary>
    Public MustInherit Class AcadObject
        Friend Doc As AcadDocument
        Friend HandleValue As Long
        Friend OwnerObj As AcadObject
        ''' <summary>Extended data as (group code, value) pairs; each app group starts with 1001.</summary>
        Public XData As New List(Of KeyValuePair(Of Short, Object))
        Friend Const IdBase As Long = 2000000000L

        Public ReadOnly Property Handle As String
            Get
                Return HandleValue.ToString("X")
            End Get
        End Property
        Public ReadOnly Property ObjectID As Long
            Get
                Return IdBase + HandleValue
            End Get
        End Property
        Public ReadOnly Property ObjectID32 As Integer
            Get
                Return CInt(ObjectID And &H7FFFFFFF)
            End Get
        End Property
        Public ReadOnly Property OwnerID As Long
            Get
                If OwnerObj Is Nothing Then Return 0
                Return OwnerObj.ObjectID
            End Get
        End Property
        Public ReadOnly Property OwnerID32 As Integer
            Get
                If OwnerObj Is Nothing Then Return 0
                Return OwnerObj.ObjectID32
            End Get
        End Property
        Public MustOverride ReadOnly Property ObjectName As String

        Public Overridable Sub Delete()
            If Doc IsNot Nothing Then Doc.Unregister(Me)
        End Sub

        ''' <summary>SetXData(types, values): replaces the data of the app named by the 1001 entry; the name alone removes it.</summary>
        Public Sub SetXData(XDataType As Object, XDataValue As Object)
            Dim t As Array = CType(XDataType, Array), v As Array = CType(XDataValue, Array)
            Dim groups As New List(Of List(Of KeyValuePair(Of Short, Object)))
            Dim cur As List(Of KeyValuePair(Of Short, Object)) = Nothing
            For i As Integer = 0 To t.Length - 1
                Dim code As Short = Convert.ToInt16(t.GetValue(i))
                If code = 1001 OrElse cur Is Nothing Then
                    cur = New List(Of KeyValuePair(Of Short, Object)) : groups.Add(cur)
                End If
                cur.Add(New KeyValuePair(Of Short, Object)(code, v.GetValue(i)))
            Next
            For Each g In groups
                If g(0).Key <> 1001 Then Continue For
                RemoveXDataApp(CStr(g(0).Value))
                If g.Count > 1 Then XData.AddRange(g)
            Next
        End Sub

        Friend Sub RemoveXDataApp(app As String)
            Dim res As New List(Of KeyValuePair(Of Short, Object))
            Dim skip As Boolean = False
            For Each kv In XData
                If kv.Key = 1001 Then skip = String.Equals(CStr(kv.Value), app, StringComparison.OrdinalIgnoreCase)
                If Not skip Then res.Add(kv)
            Next
            XData = res
        End Sub

        ''' <summary>GetXData(app, ByRef types As Short(), ByRef values As Object()); "" gives all apps. No data: outputs untouched.</summary>
        Public Sub GetXData(AppName As String, ByRef XDataType As Object, ByRef XDataValue As Object)
            Dim sel As New List(Of KeyValuePair(Of Short, Object))
            Dim take As Boolean = False
            For Each kv In XData
                If kv.Key = 1001 Then take = (AppName = "" OrElse String.Equals(CStr(kv.Value), AppName, StringComparison.OrdinalIgnoreCase))
                If take Then sel.Add(kv)
            Next
            If sel.Count = 0 Then Return
            Dim t(sel.Count - 1) As Short, v(sel.Count - 1) As Object
            For i As Integer = 0 To sel.Count - 1
                t(i) = sel(i).Key : v(i) = sel(i).Value
            Next
            XDataType = t : XDataValue = v
        End Sub

        Friend Function XDataApps() As List(Of Object)
            Dim r As New List(Of Object)
            For Each kv In XData
                If kv.Key = 1001 Then r.Add(kv.Value)
            Next
            Return r
        End Function
    End Class

    ''' <summary>A table of named objects (layers, text styles, blocks, layouts, page setups): Count,
    ''' Item(name or index), For Each over a copy; names are found without regard to case.</summary>
    Public MustInherit Class AcadNamedCollection(Of T As AcadObject)
        Inherits AcadObject
        Implements IEnumerable
        Friend List As New List(Of T)

        Friend MustOverride Function ItemName(item As T) As String
        ''' <summary>The items in index order: the list itself unless the collection sorts them.</summary>
        Friend Overridable Function Ordered() As List(Of T)
            Return List
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Friend Function Find(name As String) As T
            For Each x In List
                If String.Equals(ItemName(x), name, StringComparison.OrdinalIgnoreCase) Then Return x
            Next
            Return Nothing
        End Function
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    Dim x = Find(CStr(Index))
                    If x Is Nothing Then Throw New COMException("Key not found", -2145386476)
                    Return x
                End If
                Return Ordered()(Convert.ToInt32(Index))
            End Get
        End Property
        ''' <summary>Puts a new item in the table: its handle, its owner, the end of the list.</summary>
        Friend Function AddNew(x As T) As T
            Doc.Register(x)
            x.OwnerObj = Me
            List.Add(x)
            Return x
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Ordered().ToArray().GetEnumerator()
        End Function
    End Class

    ''' <summary>Common entity members (AcadEntity).</summary>
    Public MustInherit Class AcadEntity
        Inherits AcadObject

        Public Layer As String = "0"
        Private m_Color As Integer = 256
        Public Linetype As String = "ByLayer"
        Public LinetypeScale As Double = 1.0
        Public Lineweight As Integer = -1
        Public Visible As Boolean = True
        Friend Highlighted As Boolean
        ''' <summary>Extra DXF group values given in the file (e.g. 301 for outside objects).</summary>
        Friend ExtraDxf As New Dictionary(Of Integer, Object)

        ''' <summary>DXF type name used by selection filters (group 0).</summary>
        Friend MustOverride ReadOnly Property EntityDxfName As String
        ''' <summary>Outline in the owner's coordinates.</summary>
        Friend MustOverride Function Shapes() As List(Of Shape)
        ''' <summary>Moves/rotates/scales the defining points.</summary>
        Friend MustOverride Sub Transform(xf As Xform)

        Public Property Color As Object
            Get
                Return m_Color
            End Get
            Set(value As Object)
                Dim n As Integer
                If Integer.TryParse(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture), n) Then m_Color = n Else m_Color = ColorByName(CStr(value))
            End Set
        End Property
        Friend Shared Function ColorByName(s As String) As Integer
            Select Case s.Trim().ToLowerInvariant()
                Case "red" : Return 1
                Case "yellow" : Return 2
                Case "green" : Return 3
                Case "cyan" : Return 4
                Case "blue" : Return 5
                Case "magenta" : Return 6
                Case "white" : Return 7
                Case "byblock" : Return 0
                Case Else : Return 256
            End Select
        End Function

        Public Sub Update()
        End Sub
        Public Sub Highlight(HighlightFlag As Boolean)
            Highlighted = HighlightFlag
        End Sub

        ''' <summary>GetBoundingBox(ByRef min, ByRef max): Double() {x, y, z} each.</summary>
        Public Sub GetBoundingBox(ByRef MinPoint As Object, ByRef MaxPoint As Object)
            Dim e = Extents(Shapes())
            If e Is Nothing Then Throw New COMException("Null extents", -2145386405)
            MinPoint = P3(e(0), e(1)) : MaxPoint = P3(e(2), e(3))
        End Sub

        Public Sub Rotate(BasePoint As Object, RotationAngle As Double)
            Dim a = Pt3(BasePoint)
            Transform(New Xform With {.BaseX = a(0), .BaseY = a(1), .InsX = a(0), .InsY = a(1), .Rot = RotationAngle})
        End Sub
        Public Sub ScaleEntity(BasePoint As Object, ScaleFactor As Double)
            Dim a = Pt3(BasePoint)
            Transform(New Xform With {.BaseX = a(0), .BaseY = a(1), .InsX = a(0), .InsY = a(1), .SX = ScaleFactor, .SY = ScaleFactor})
        End Sub

        Friend Overridable Function CloneEntity() As AcadEntity
            Dim c = CType(MemberwiseClone(), AcadEntity)
            c.XData = New List(Of KeyValuePair(Of Short, Object))(XData)
            c.ExtraDxf = New Dictionary(Of Integer, Object)(ExtraDxf)
            Return c
        End Function

        ''' <summary>Copy() puts a copy beside the original in the same block.</summary>
        Friend Function Copy() As Object
            Dim blk = TryCast(OwnerObj, AcadBlock)
            Dim c = CloneEntity()
            If blk IsNot Nothing Then blk.AddEntity(c) Else Doc.Register(c)
            Return c
        End Function

        Public Sub [Erase]()
            Delete()
        End Sub

        Public Overrides Sub Delete()
            Dim blk = TryCast(OwnerObj, AcadBlock)
            If blk IsNot Nothing Then blk.Entities.Remove(Me)
            MyBase.Delete()
        End Sub

        ''' <summary>Values of a DXF group code for the selection filter (empty = the entity lacks it).</summary>
        Friend Overridable Function DxfValues(code As Integer) As List(Of Object)
            Dim r As New List(Of Object)
            Select Case code
                Case 0 : r.Add(EntityDxfName)
                Case 5 : r.Add(Handle)
                Case 6 : r.Add(Linetype)
                Case 8 : r.Add(Layer)
                Case 60 : r.Add(If(Visible, 0, 1))
                Case 62 : r.Add(m_Color)
                Case 67, 410
                    Dim blk = TryCast(OwnerObj, AcadBlock)
                    If blk IsNot Nothing AndAlso blk.LayoutObj IsNot Nothing Then
                        If code = 67 Then r.Add(If(blk.LayoutObj.IsModel, 0, 1)) Else r.Add(blk.LayoutObj.Name)
                    ElseIf code = 67 Then
                        r.Add(0)
                    End If
                Case 370 : r.Add(Lineweight)
                Case 1001 : r.AddRange(XDataApps())
            End Select
            If ExtraDxf.ContainsKey(code) Then r.Add(ExtraDxf(code))
            Return r
        End Function
    End Class

    ''' <summary>What LWPOLYLINE and POLYLINE share: the vertices, Closed, the plan length and Explode.</summary>
    Public MustInherit Class AcadPolylineBase
        Inherits AcadEntity
        Friend Verts As New List(Of Double())
        Friend IsClosed As Boolean

        Public Property Closed As Boolean
            Get
                Return IsClosed
            End Get
            Set(value As Boolean)
                IsClosed = value
            End Set
        End Property
        Public ReadOnly Property Length As Double
            Get
                Dim s As Double = 0
                Dim n = Verts.Count
                For i As Integer = 0 To n - 2
                    s += Dist(Verts(i), Verts(i + 1))
                Next
                If IsClosed AndAlso n > 2 Then s += Dist(Verts(n - 1), Verts(0))
                Return s
            End Get
        End Property
        Friend Shared Function Dist(a As Double(), b As Double()) As Double
            Return Math.Sqrt((a(0) - b(0)) ^ 2 + (a(1) - b(1)) ^ 2)
        End Function

        ''' <summary>Explode: lines along the segments, added to the same block.</summary>
        Public Function Explode() As Object
            Dim res As New List(Of Object)
            Dim blk = TryCast(OwnerObj, AcadBlock)
            Dim n = Verts.Count
            Dim last = If(IsClosed, n - 1, n - 2)
            For i As Integer = 0 To last
                Dim a = Verts(i), b = Verts((i + 1) Mod n)
                Dim ln As New AcadLine With {.Layer = Layer, .SP = Pt3(a), .EP = Pt3(b)}
                If blk IsNot Nothing Then blk.AddEntity(ln) Else Doc.Register(ln)
                res.Add(ln)
            Next
            Return res.ToArray()
        End Function
        Friend Overrides Function CloneEntity() As AcadEntity
            Dim c = CType(MyBase.CloneEntity(), AcadPolylineBase)
            c.Verts = New List(Of Double())
            For Each v In Verts : c.Verts.Add(CType(v.Clone(), Double())) : Next
            Return c
        End Function
    End Class

    ''' <summary>LWPOLYLINE (AcDbPolyline).</summary>
    Public Class AcadLWPolyline
        Inherits AcadPolylineBase
        Friend Bulges As New List(Of Double)
        Friend LinetypeGeneration As Boolean

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbPolyline"
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "LWPOLYLINE"
            End Get
        End Property

        Friend Sub SetFlat(a As Double())
            Verts.Clear() : Bulges.Clear()
            If a Is Nothing Then Return
            For i As Integer = 0 To a.Length - 2 Step 2
                Verts.Add(New Double() {a(i), a(i + 1)}) : Bulges.Add(0)
            Next
        End Sub

        Public Property Coordinates As Object
            Get
                Dim r(Verts.Count * 2 - 1) As Double
                For i As Integer = 0 To Verts.Count - 1
                    r(2 * i) = Verts(i)(0) : r(2 * i + 1) = Verts(i)(1)
                Next
                Return r
            End Get
            Set(value As Object)
                SetFlat(Dbl(value))
            End Set
        End Property
        Public Property Coordinate(Index As Integer) As Object
            Get
                Return New Double() {Verts(Index)(0), Verts(Index)(1)}
            End Get
            Set(value As Object)
                Dim p = Dbl(value)
                Verts(Index) = New Double() {p(0), p(1)}
            End Set
        End Property
        Public Function GetBulge(Index As Integer) As Double
            Return Bulges(Index)
        End Function
        Public Sub SetBulge(Index As Integer, bulge As Double)
            Bulges(Index) = bulge
        End Sub

        Friend Overrides Function Shapes() As List(Of Shape)
            Dim sh As New Shape With {.Closed = IsClosed}
            For Each v In Verts : sh.Pts.Add(v) : Next
            Return New List(Of Shape) From {sh}
        End Function
        Friend Overrides Sub Transform(xf As Xform)
            For i As Integer = 0 To Verts.Count - 1 : Verts(i) = xf.Apply(Verts(i)) : Next
        End Sub
        Friend Overrides Function CloneEntity() As AcadEntity
            Dim c = CType(MyBase.CloneEntity(), AcadLWPolyline)
            c.Bulges = New List(Of Double)(Bulges)
            Return c
        End Function
        Friend Overrides Function DxfValues(code As Integer) As List(Of Object)
            Select Case code
                Case 70 : Return New List(Of Object) From {If(IsClosed, 1, 0) + If(LinetypeGeneration, 128, 0)}
                Case 90 : Return New List(Of Object) From {Verts.Count}
            End Select
            Return MyBase.DxfValues(code)
        End Function
    End Class

    ''' <summary>Old-style POLYLINE: AcDb2dPolyline, or AcDb3dPolyline when Is3D. Coordinates are x,y,z triples.</summary>
    Public Class AcadPolyline
        Inherits AcadPolylineBase
        Friend Is3D As Boolean

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return If(Is3D, "AcDb3dPolyline", "AcDb2dPolyline")
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "POLYLINE"
            End Get
        End Property
        Friend Sub SetFlat3(a As Double())
            Verts.Clear()
            If a Is Nothing Then Return
            For i As Integer = 0 To a.Length - 3 Step 3
                Verts.Add(New Double() {a(i), a(i + 1), a(i + 2)})
            Next
        End Sub
        Public Property Coordinates As Object
            Get
                Dim r(Verts.Count * 3 - 1) As Double
                For i As Integer = 0 To Verts.Count - 1
                    r(3 * i) = Verts(i)(0) : r(3 * i + 1) = Verts(i)(1) : r(3 * i + 2) = Verts(i)(2)
                Next
                Return r
            End Get
            Set(value As Object)
                SetFlat3(Dbl(value))
            End Set
        End Property
        Public Property Coordinate(Index As Integer) As Object
            Get
                Return CType(Verts(Index).Clone(), Double())
            End Get
            Set(value As Object)
                Verts(Index) = Pt3(value)
            End Set
        End Property
        Friend Overrides Function Shapes() As List(Of Shape)
            Dim sh As New Shape With {.Closed = IsClosed}
            For Each v In Verts : sh.Pts.Add(New Double() {v(0), v(1)}) : Next
            Return New List(Of Shape) From {sh}
        End Function
        Friend Overrides Sub Transform(xf As Xform)
            For i As Integer = 0 To Verts.Count - 1
                Dim p = xf.Apply(Verts(i)) : Verts(i) = New Double() {p(0), p(1), Verts(i)(2)}
            Next
        End Sub
        Friend Overrides Function DxfValues(code As Integer) As List(Of Object)
            If code = 70 Then Return New List(Of Object) From {If(IsClosed, 1, 0) + If(Is3D, 8, 0)}
            Return MyBase.DxfValues(code)
        End Function
    End Class

    ''' <summary>LINE (AcDbLine).</summary>
    Public Class AcadLine
        Inherits AcadEntity
        Friend SP As Double() = P3(0, 0), EP As Double() = P3(0, 0)
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbLine"
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "LINE"
            End Get
        End Property
        Public Property StartPoint As Object
            Get
                Return CType(SP.Clone(), Double())
            End Get
            Set(value As Object)
                SP = Pt3(value)
            End Set
        End Property
        Public Property EndPoint As Object
            Get
                Return CType(EP.Clone(), Double())
            End Get
            Set(value As Object)
                EP = Pt3(value)
            End Set
        End Property
        Public ReadOnly Property Length As Double
            Get
                Return AcadPolylineBase.Dist(SP, EP)
            End Get
        End Property
        Friend Overrides Function Shapes() As List(Of Shape)
            Return New List(Of Shape) From {New Shape(False, False, SP(0), SP(1), EP(0), EP(1))}
        End Function
        Friend Overrides Sub Transform(xf As Xform)
            SP = Pt3(xf.Apply(SP)) : EP = Pt3(xf.Apply(EP))
        End Sub
    End Class

    ''' <summary>CIRCLE (AcDbCircle).</summary>
    Public Class AcadCircle
        Inherits AcadEntity
        Friend C As Double() = P3(0, 0)
        Friend Radius As Double
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbCircle"
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "CIRCLE"
            End Get
        End Property
        Friend Overrides Function Shapes() As List(Of Shape)
            Dim sh As New Shape With {.Closed = True}
            For i As Integer = 0 To 63
                Dim a = i * Math.PI / 32
                sh.Pts.Add(New Double() {C(0) + Radius * Math.Cos(a), C(1) + Radius * Math.Sin(a)})
            Next
            Return New List(Of Shape) From {sh}
        End Function
        Friend Overrides Sub Transform(xf As Xform)
            C = Pt3(xf.Apply(C)) : Radius *= Math.Abs(xf.SX)
        End Sub
    End Class

    ''' <summary>Single-line text (TEXT, AcDbText); base of attributes.</summary>
    Public Class AcadText
        Inherits AcadEntity
        Public TextString As String = ""
        Friend Ins As Double() = P3(0, 0)
        Public Height As Double = 2.5
        Public Rotation As Double
        Public StyleName As String = "Standard"
        Friend Alignment As Integer
        Friend ScaleFactor As Double = 1
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbText"
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "TEXT"
            End Get
        End Property
        Public Property InsertionPoint As Object
            Get
                Return CType(Ins.Clone(), Double())
            End Get
            Set(value As Object)
                Ins = Pt3(value)
            End Set
        End Property
        ''' <summary>Text box: width about 0.7·height per character; the point is where the alignment puts it.</summary>
        Friend Overrides Function Shapes() As List(Of Shape)
            Dim w = Math.Max(1, If(TextString, "").Length) * Height * 0.7 * ScaleFactor
            Dim ax As Double = 0, ay As Double = 0
            Select Case Alignment
                Case 1, 4, 7, 10, 13 : ax = 0.5
                Case 2, 8, 11, 14 : ax = 1
            End Select
            Select Case Alignment
                Case 4, 9, 10, 11 : ay = 0.5
                Case 6, 7, 8 : ay = 1
            End Select
            Return New List(Of Shape) From {TextBox(Ins(0), Ins(1), w, Height, ax, ay, Rotation)}
        End Function
        Friend Overrides Sub Transform(xf As Xform)
            Ins = Pt3(xf.Apply(Ins)) : Height *= Math.Abs(xf.SY) : Rotation += xf.Rot
        End Sub
    End Class

    ''' <summary>ATTDEF (AcDbAttributeDefinition) inside block definitions.</summary>
    Public Class AcadAttribute
        Inherits AcadText
        Public TagString As String = ""
        Friend Constant As Boolean
        Friend Invisible As Boolean
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbAttributeDefinition"
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "ATTDEF"
            End Get
        End Property
    End Class

    ''' <summary>ATTRIB (AcDbAttribute): an attribute of a block reference.</summary>
    Public Class AcadAttributeReference
        Inherits AcadText
        Public TagString As String = ""
        Friend Invisible As Boolean
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbAttribute"
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "ATTRIB"
            End Get
        End Property
    End Class

    ''' <summary>MTEXT (AcDbMText). AttachmentPoint 1..9 = top-left .. bottom-right.</summary>
    Public Class AcadMText
        Inherits AcadEntity
        Public TextString As String = ""
        Friend Ins As Double() = P3(0, 0)
        Friend Width As Double
        Public Height As Double = 2.5
        Public Rotation As Double
        Public StyleName As String = "Standard"
        Public AttachmentPoint As Integer = 1
        Friend LineSpacingFactor As Double = 1
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbMText"
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "MTEXT"
            End Get
        End Property
        Public Property InsertionPoint As Object
            Get
                Return CType(Ins.Clone(), Double())
            End Get
            Set(value As Object)
                Ins = Pt3(value)
            End Set
        End Property
        Friend Overrides Function Shapes() As List(Of Shape)
            Dim lines = If(TextString, "").Split(New String() {"\P", vbLf}, StringSplitOptions.None)
            Dim longest As Integer = 1
            For Each l In lines : longest = Math.Max(longest, l.Length) : Next
            Dim w = If(Width > 0, Width, longest * Height * 0.7)
            Dim h = Height * (1 + (lines.Length - 1) * 1.667 * LineSpacingFactor)
            Dim ap = Math.Max(1, Math.Min(9, AttachmentPoint))
            Dim ax = ((ap - 1) Mod 3) * 0.5
            Dim ay = 1 - ((ap - 1) \ 3) * 0.5
            Return New List(Of Shape) From {TextBox(Ins(0), Ins(1), w, h, ax, ay, Rotation)}
        End Function
        Friend Overrides Sub Transform(xf As Xform)
            Ins = Pt3(xf.Apply(Ins)) : Height *= Math.Abs(xf.SY) : Width *= Math.Abs(xf.SX) : Rotation += xf.Rot
        End Sub
    End Class

    ''' <summary>INSERT (AcDbBlockReference) with its attributes.</summary>
    Public Class AcadBlockReference
        Inherits AcadEntity
        Friend BlockName As String = ""
        ''' <summary>Real name of a dynamic block whose Name is anonymous (*U..); empty = Name.</summary>
        Friend EffectiveNameValue As String = ""
        Public IsDynamicBlock As Boolean
        Friend Ins As Double() = P3(0, 0)
        Public XScaleFactor As Double = 1
        Friend YScaleFactor As Double = 1, ZScaleFactor As Double = 1
        Public Rotation As Double
        Friend Attrs As New List(Of AcadAttributeReference)

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbBlockReference"
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "INSERT"
            End Get
        End Property
        Public Property Name As String
            Get
                Return BlockName
            End Get
            Set(value As String)
                BlockName = value
            End Set
        End Property
        Public ReadOnly Property EffectiveName As String
            Get
                Return If(EffectiveNameValue <> "", EffectiveNameValue, BlockName)
            End Get
        End Property
        Public Property InsertionPoint As Object
            Get
                Return CType(Ins.Clone(), Double())
            End Get
            Set(value As Object)
                Dim n = Pt3(value)
                Dim mv As New Xform With {.BaseX = Ins(0), .BaseY = Ins(1), .InsX = n(0), .InsY = n(1)}
                For Each a In Attrs : a.Transform(mv) : Next
                Ins = n
            End Set
        End Property
        Public ReadOnly Property HasAttributes As Boolean
            Get
                Return Attrs.Count > 0
            End Get
        End Property
        Friend ReadOnly Property Definition As AcadBlock
            Get
                If Doc Is Nothing Then Return Nothing
                Return Doc.BlocksColl.Find(BlockName)
            End Get
        End Property
        Friend Function Xf() As Xform
            Dim def = Definition
            Dim bx As Double = 0, by As Double = 0
            If def IsNot Nothing Then bx = def.Origin(0) : by = def.Origin(1)
            Return New Xform With {.InsX = Ins(0), .InsY = Ins(1), .BaseX = bx, .BaseY = by, .SX = XScaleFactor, .SY = YScaleFactor, .Rot = Rotation}
        End Function

        Public Function GetAttributes() As Object
            Dim r As New List(Of Object)
            For Each a In Attrs
                r.Add(a)
            Next
            Return r.ToArray()
        End Function
        Public Function GetConstantAttributes() As Object
            Dim r As New List(Of Object)
            Dim def = Definition
            If def IsNot Nothing Then
                For Each e In def.Entities
                    Dim ad = TryCast(e, AcadAttribute)
                    If ad IsNot Nothing AndAlso ad.Constant Then r.Add(ad)
                Next
            End If
            Return r.ToArray()
        End Function

        ''' <summary>Explode: world copies of the definition's entities (not attribute definitions), added beside it.</summary>
        Public Function Explode() As Object
            Dim res As New List(Of Object)
            Dim def = Definition
            Dim blk = TryCast(OwnerObj, AcadBlock)
            If def Is Nothing Then Return res.ToArray()
            Dim x = Xf()
            For Each e In def.Entities.ToArray()
                If TypeOf e Is AcadAttribute Then Continue For
                Dim c = e.CloneEntity()
                c.Transform(x)
                If blk IsNot Nothing Then blk.AddEntity(c) Else Doc.Register(c)
                res.Add(c)
            Next
            Return res.ToArray()
        End Function

        Friend Overrides Function Shapes() As List(Of Shape)
            Dim res As New List(Of Shape)
            Dim def = Definition
            If def IsNot Nothing Then
                Dim inner As New List(Of Shape)
                For Each e In def.Entities
                    Dim ad = TryCast(e, AcadAttribute)
                    If ad IsNot Nothing AndAlso Not ad.Constant Then Continue For
                    If Not e.Visible Then Continue For
                    inner.AddRange(e.Shapes())
                Next
                res.AddRange(Xf().ApplyShapes(inner))
            End If
            For Each a In Attrs
                If Not a.Invisible AndAlso a.Visible AndAlso a.TextString <> "" Then res.AddRange(a.Shapes())
            Next
            If res.Count = 0 Then res.Add(New Shape(False, False, Ins(0), Ins(1)))
            Return res
        End Function
        Friend Overrides Sub Transform(xf As Xform)
            Ins = Pt3(xf.Apply(Ins))
            XScaleFactor *= xf.SX : YScaleFactor *= xf.SY : Rotation += xf.Rot
            For Each a In Attrs : a.Transform(xf) : Next
        End Sub
        Friend Overrides Function CloneEntity() As AcadEntity
            Dim c = CType(MyBase.CloneEntity(), AcadBlockReference)
            c.Attrs = New List(Of AcadAttributeReference)
            For Each a In Attrs
                Dim ac = CType(a.CloneEntity(), AcadAttributeReference)
                ac.OwnerObj = c
                c.Attrs.Add(ac)
            Next
            Return c
        End Function
        Public Overrides Sub Delete()
            For Each a In Attrs : If Doc IsNot Nothing Then Doc.Unregister(a)
            Next
            MyBase.Delete()
        End Sub
        Friend Overrides Function DxfValues(code As Integer) As List(Of Object)
            Select Case code
                Case 2 : Return New List(Of Object) From {BlockName}
                Case 66 : Return New List(Of Object) From {If(Attrs.Count > 0, 1, 0)}
            End Select
            Return MyBase.DxfValues(code)
        End Function
    End Class

    ''' <summary>ACAD_TABLE (AcDbTable). InsertionPoint is the top-left corner; rows grow downwards.</summary>
    Public Class AcadTable
        Inherits AcadEntity
        Friend Ins As Double() = P3(0, 0)
        Friend RowH As New List(Of Double)
        Friend ColW As New List(Of Double)
        Friend Cells As New Dictionary(Of String, String)
        Public StyleName As String = "Standard"
        Public RegenerateTableSuppressed As Boolean
        Public TableBreakFlowDirection As Integer
        Public BreakSpacing As Double
        Public BreaksEnabled As Boolean
        Public RepeatTopLabels As Boolean
        Public TableBreakHeight As Double
        Friend Rotation As Double

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbTable"
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "ACAD_TABLE"
            End Get
        End Property
        Public Property InsertionPoint As Object
            Get
                Return CType(Ins.Clone(), Double())
            End Get
            Set(value As Object)
                Ins = Pt3(value)
            End Set
        End Property
        Public Property Rows As Integer
            Get
                Return RowH.Count
            End Get
            Set(value As Integer)
                Dim h = If(RowH.Count > 0, RowH(RowH.Count - 1), 8.0)
                While RowH.Count < value : RowH.Add(h) : End While
                While RowH.Count > value : RowH.RemoveAt(RowH.Count - 1) : End While
            End Set
        End Property
        Public Property Columns As Integer
            Get
                Return ColW.Count
            End Get
            Set(value As Integer)
                Dim w = If(ColW.Count > 0, ColW(ColW.Count - 1), 30.0)
                While ColW.Count < value : ColW.Add(w) : End While
                While ColW.Count > value : ColW.RemoveAt(ColW.Count - 1) : End While
            End Set
        End Property
        Public ReadOnly Property Width As Double
            Get
                Dim s As Double = 0
                For Each w In ColW : s += w : Next
                Return s
            End Get
        End Property
        Friend ReadOnly Property Height As Double
            Get
                Dim s As Double = 0
                For Each h In RowH : s += h : Next
                Return s
            End Get
        End Property
        Public Function GetText(row As Integer, col As Integer) As String
            Dim s As String = Nothing
            If Cells.TryGetValue(row & "," & col, s) Then Return s
            Return ""
        End Function
        Public Sub SetText(row As Integer, col As Integer, pStr As String)
            Cells(row & "," & col) = pStr
        End Sub
        Public Sub SetColumnWidth(col As Integer, Width As Double)
            ColW(col) = Width
        End Sub
        Public Sub SetRowHeight(row As Integer, Height As Double)
            RowH(row) = Height
        End Sub
        Public Sub SetTextHeight(rowTypes As Integer, TextHeight As Double)
        End Sub
        Public Sub SetCellAlignment(row As Integer, col As Integer, cellAlignment As Integer)
        End Sub
        Public Sub InsertRows(row As Integer, Height As Double, Rows As Integer)
            Dim moved As New Dictionary(Of String, String)
            For Each kv In Cells
                Dim rc = kv.Key.Split(","c)
                Dim r = CInt(rc(0))
                moved(If(r >= row, (r + Rows) & "," & rc(1), kv.Key)) = kv.Value
            Next
            Cells = moved
            For i As Integer = 1 To Rows : RowH.Insert(Math.Min(row, RowH.Count), Height) : Next
        End Sub
        Public Sub DeleteRows(row As Integer, Rows As Integer)
            Dim moved As New Dictionary(Of String, String)
            For Each kv In Cells
                Dim rc = kv.Key.Split(","c)
                Dim r = CInt(rc(0))
                If r >= row AndAlso r < row + Rows Then Continue For
                moved(If(r >= row + Rows, (r - Rows) & "," & rc(1), kv.Key)) = kv.Value
            Next
            Cells = moved
            For i As Integer = 1 To Rows
                If row < RowH.Count Then RowH.RemoveAt(row)
            Next
        End Sub
        Friend Overrides Function Shapes() As List(Of Shape)
            Dim res As New List(Of Shape)
            Dim w = Width, h = Height
            Dim sh = TextBox(Ins(0), Ins(1), w, h, 0, 1, Rotation)
            sh.Filled = True
            res.Add(sh)
            Return res
        End Function
        Friend Overrides Sub Transform(xf As Xform)
            Ins = Pt3(xf.Apply(Ins)) : Rotation += xf.Rot
            For i As Integer = 0 To RowH.Count - 1 : RowH(i) *= Math.Abs(xf.SY) : Next
            For i As Integer = 0 To ColW.Count - 1 : ColW(i) *= Math.Abs(xf.SX) : Next
        End Sub
        Friend Overrides Function CloneEntity() As AcadEntity
            Dim c = CType(MyBase.CloneEntity(), AcadTable)
            c.RowH = New List(Of Double)(RowH) : c.ColW = New List(Of Double)(ColW)
            c.Cells = New Dictionary(Of String, String)(Cells)
            Return c
        End Function
    End Class

    ''' <summary>Paper-space viewport (VIEWPORT, AcDbViewport).</summary>
    Public Class AcadPViewport
        Inherits AcadEntity
        Friend C As Double() = P3(0, 0)
        Friend Width As Double = 100, Height As Double = 100
        Public ViewportOn As Boolean = True
        Public StandardScale As Integer
        Public CustomScale As Double = 1
        Public Target As Object = P3(0, 0)
        Public Direction As Object = P3(0, 0, 1)
        Public DisplayLocked As Boolean
        Friend AnnoScales As Object = New Object() {}
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbViewport"
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "VIEWPORT"
            End Get
        End Property
        Public Sub Display(bStatus As Boolean)
            ViewportOn = bStatus
        End Sub
        Public Function GetAnnotationScales() As Object
            Return AnnoScales
        End Function
        Public Sub SetAnnotationScales(scales As Object)
            AnnoScales = scales
        End Sub
        ''' <summary>69 = viewport ID: 1 is the layout's own paper viewport (not held here), so the viewports of a layout count from 2.</summary>
        Friend Overrides Function DxfValues(code As Integer) As List(Of Object)
            Dim blk = TryCast(OwnerObj, AcadBlock)
            If code = 69 AndAlso blk IsNot Nothing Then Return New List(Of Object) From {2 + blk.Entities.OfType(Of AcadPViewport)().ToList().IndexOf(Me)}
            Return MyBase.DxfValues(code)
        End Function
        Friend Overrides Function Shapes() As List(Of Shape)
            Return New List(Of Shape) From {RectShape(C(0) - Width / 2, C(1) - Height / 2, C(0) + Width / 2, C(1) + Height / 2, False)}
        End Function
        Friend Overrides Sub Transform(xf As Xform)
            C = Pt3(xf.Apply(C)) : Width *= Math.Abs(xf.SX) : Height *= Math.Abs(xf.SY)
        End Sub
    End Class

    ''' <summary>Raster image (IMAGE, AcDbRasterImage).</summary>
    Public Class AcadRasterImage
        Inherits AcadEntity
        Friend Org As Double() = P3(0, 0)
        Friend ImageWidth As Double = 100, ImageHeight As Double = 100
        Friend Rotation As Double
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbRasterImage"
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return "IMAGE"
            End Get
        End Property
        Friend Property ScaleFactor As Double
            Get
                Return ImageWidth / 100
            End Get
            Set(value As Double)
                ImageHeight = ImageHeight / Math.Max(ImageWidth, 0.000001) * 100 * value
                ImageWidth = 100 * value
            End Set
        End Property
        Friend Overrides Function Shapes() As List(Of Shape)
            Dim sh = TextBox(Org(0), Org(1), ImageWidth, ImageHeight, 0, 0, Rotation)
            Return New List(Of Shape) From {sh}
        End Function
        Friend Overrides Sub Transform(xf As Xform)
            Org = Pt3(xf.Apply(Org)) : ImageWidth *= Math.Abs(xf.SX) : ImageHeight *= Math.Abs(xf.SY) : Rotation += xf.Rot
        End Sub
    End Class

    ''' <summary>Any other entity kind (regions, proxies, OLE frames, outside objects): a type name, an ObjectName and an outline.</summary>
    Public Class AcadGenericEntity
        Inherits AcadEntity
        Friend DxfName As String = "REGION"
        Friend ObjName As String = "AcDbRegion"
        Friend Outline As New Shape With {.Closed = True}
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return ObjName
            End Get
        End Property
        Friend Overrides ReadOnly Property EntityDxfName As String
            Get
                Return DxfName
            End Get
        End Property
        Public Function Explode() As Object
            Dim res As New List(Of Object)
            Dim blk = TryCast(OwnerObj, AcadBlock)
            Dim n = Outline.Pts.Count
            For i As Integer = 0 To If(Outline.Closed, n - 1, n - 2)
                Dim a = Outline.Pts(i), b = Outline.Pts((i + 1) Mod n)
                Dim ln As New AcadLine With {.Layer = Layer, .SP = P3(a(0), a(1)), .EP = P3(b(0), b(1))}
                If blk IsNot Nothing Then blk.AddEntity(ln) Else Doc.Register(ln)
                res.Add(ln)
            Next
            Return res.ToArray()
        End Function
        Friend Overrides Function Shapes() As List(Of Shape)
            Return New List(Of Shape) From {Outline}
        End Function
        Friend Overrides Sub Transform(xf As Xform)
            Dim n As New Shape With {.Closed = Outline.Closed, .Filled = Outline.Filled}
            For Each p In Outline.Pts : n.Pts.Add(xf.Apply(p)) : Next
            Outline = n
        End Sub
        Friend Overrides Function CloneEntity() As AcadEntity
            Dim c = CType(MyBase.CloneEntity(), AcadGenericEntity)
            c.Outline = New Shape With {.Closed = Outline.Closed, .Filled = Outline.Filled}
            c.Outline.Pts.AddRange(Outline.Pts)
            Return c
        End Function
    End Class
End Namespace
