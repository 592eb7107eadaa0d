' STAND-IN for the CAD application ("AutoCAD.Application" ProgID), written for this project.
' Geometry helpers: points from late-bound arrays, outlines (shapes), transforms, window tests.
Imports System.Collections.Generic

Namespace CadStandIn

    ''' <summary>An outline of an entity in world (or block) coordinates. Filled = text-like area.</summary>
    Friend Class Shape
        Friend Pts As New List(Of Double())
        Friend Closed As Boolean
        Friend Filled As Boolean
        Friend Sub New()
        End Sub
        Friend Sub New(closed As Boolean, filled As Boolean, ParamArray xy() As Double)
            Me.Closed = closed : Me.Filled = filled
            For i As Integer = 0 To xy.Length - 2 Step 2
                Pts.Add(New Double() {xy(i), xy(i + 1)})
            Next
        End Sub
    End Class

    ''' <summary>Insertion transform of a block reference: world = ins + R(rot)·(S·(p − base)).</summary>
    Friend Class Xform
        Friend InsX, InsY, BaseX, BaseY As Double
        Friend SX As Double = 1, SY As Double = 1, Rot As Double
        Friend Function Apply(p As Double()) As Double()
            Dim x As Double = (p(0) - BaseX) * SX, y As Double = (p(1) - BaseY) * SY
            Dim c As Double = Math.Cos(Rot), s As Double = Math.Sin(Rot)
            Return New Double() {InsX + x * c - y * s, InsY + x * s + y * c}
        End Function
        Friend Function ApplyShapes(list As List(Of Shape)) As List(Of Shape)
            Dim res As New List(Of Shape)
            For Each sh In list
                Dim n As New Shape With {.Closed = sh.Closed, .Filled = sh.Filled}
                For Each p In sh.Pts : n.Pts.Add(Apply(p)) : Next
                res.Add(n)
            Next
            Return res
        End Function
    End Class

    Friend Module Geo
        ''' <summary>Any late-bound point/array (Double(), Object(), Single()...) as Double().</summary>
        Friend Function Dbl(o As Object) As Double()
            If o Is Nothing OrElse TypeOf o Is System.Reflection.Missing Then Return Nothing
            If TypeOf o Is Double() Then Return CType(CType(o, Double()).Clone(), Double())
            If TypeOf o Is Array Then
                Dim a As Array = CType(o, Array)
                Dim r(a.Length - 1) As Double
                Dim i As Integer = 0
                For Each v In a
                    r(i) = Convert.ToDouble(v, Globalization.CultureInfo.InvariantCulture) : i += 1
                Next
                Return r
            End If
            Return Nothing
        End Function

        Friend Function P3(x As Double, y As Double, Optional z As Double = 0) As Double()
            Return New Double() {x, y, z}
        End Function

        Friend Function Pt3(o As Object) As Double()
            Dim a = Dbl(o)
            If a Is Nothing Then Return P3(0, 0)
            Return P3(If(a.Length > 0, a(0), 0), If(a.Length > 1, a(1), 0), If(a.Length > 2, a(2), 0))
        End Function

        Friend Function IsMissing(o As Object) As Boolean
            Return o Is Nothing OrElse TypeOf o Is System.Reflection.Missing
        End Function

        ''' <summary>Extents of shapes: {minX, minY, maxX, maxY} or Nothing.</summary>
        Friend Function Extents(list As List(Of Shape)) As Double()
            Dim r As Double() = Nothing
            For Each sh In list
                For Each p In sh.Pts
                    If r Is Nothing Then
                        r = New Double() {p(0), p(1), p(0), p(1)}
                    Else
                        r(0) = Math.Min(r(0), p(0)) : r(1) = Math.Min(r(1), p(1))
                        r(2) = Math.Max(r(2), p(0)) : r(3) = Math.Max(r(3), p(1))
                    End If
                Next
            Next
            Return r
        End Function

        Friend Function RectShape(x1 As Double, y1 As Double, x2 As Double, y2 As Double, filled As Boolean) As Shape
            Return New Shape(True, filled, x1, y1, x2, y1, x2, y2, x1, y2)
        End Function

        ''' <summary>A rectangle of w×h whose corner (ax, ay) in fractions 0..1 lies on (x, y), rotated about (x, y).</summary>
        Friend Function TextBox(x As Double, y As Double, w As Double, h As Double, ax As Double, ay As Double, rot As Double) As Shape
            Dim sh As New Shape With {.Closed = True, .Filled = True}
            Dim c = Math.Cos(rot), s = Math.Sin(rot)
            For Each q In New Double()() {New Double() {0, 0}, New Double() {w, 0}, New Double() {w, h}, New Double() {0, h}}
                Dim lx = q(0) - ax * w, ly = q(1) - ay * h
                sh.Pts.Add(New Double() {x + lx * c - ly * s, y + lx * s + ly * c})
            Next
            Return sh
        End Function

        Private Function Inside(p As Double(), r As Double()) As Boolean
            Return p(0) >= r(0) AndAlso p(0) <= r(2) AndAlso p(1) >= r(1) AndAlso p(1) <= r(3)
        End Function

        ''' <summary>Liang–Barsky: does segment a-b touch rectangle r {minX,minY,maxX,maxY}?</summary>
        Friend Function SegHitsRect(a As Double(), b As Double(), r As Double()) As Boolean
            Dim t0 As Double = 0, t1 As Double = 1
            Dim dx = b(0) - a(0), dy = b(1) - a(1)
            Dim p() As Double = {-dx, dx, -dy, dy}
            Dim q() As Double = {a(0) - r(0), r(2) - a(0), a(1) - r(1), r(3) - a(1)}
            For i As Integer = 0 To 3
                If p(i) = 0 Then
                    If q(i) < 0 Then Return False
                Else
                    Dim t = q(i) / p(i)
                    If p(i) < 0 Then
                        If t > t1 Then Return False
                        If t > t0 Then t0 = t
                    Else
                        If t < t0 Then Return False
                        If t < t1 Then t1 = t
                    End If
                End If
            Next
            Return True
        End Function

        Private Function PointInPolygon(x As Double, y As Double, pts As List(Of Double())) As Boolean
            Dim c As Boolean = False
            Dim j As Integer = pts.Count - 1
            For i As Integer = 0 To pts.Count - 1
                If ((pts(i)(1) > y) <> (pts(j)(1) > y)) AndAlso
                   (x < (pts(j)(0) - pts(i)(0)) * (y - pts(i)(1)) / (pts(j)(1) - pts(i)(1)) + pts(i)(0)) Then c = Not c
                j = i
            Next
            Return c
        End Function

        ''' <summary>Crossing test: an outline edge touches the window, or the window lies in a filled area.</summary>
        Friend Function ShapesCross(list As List(Of Shape), r As Double()) As Boolean
            For Each sh In list
                If sh.Pts.Count = 1 Then
                    If Inside(sh.Pts(0), r) Then Return True
                End If
                For i As Integer = 0 To sh.Pts.Count - 2
                    If SegHitsRect(sh.Pts(i), sh.Pts(i + 1), r) Then Return True
                Next
                If sh.Closed AndAlso sh.Pts.Count > 2 Then
                    If SegHitsRect(sh.Pts(sh.Pts.Count - 1), sh.Pts(0), r) Then Return True
                    If sh.Filled AndAlso PointInPolygon(r(0), r(1), sh.Pts) Then Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>Window test: every outline point lies inside the window.</summary>
        Friend Function ShapesInside(list As List(Of Shape), r As Double()) As Boolean
            Dim any As Boolean = False
            For Each sh In list
                For Each p In sh.Pts
                    If Not Inside(p, r) Then Return False
                    any = True
                Next
            Next
            Return any
        End Function

        Friend Function Rect(p1 As Object, p2 As Object) As Double()
            Dim a = Pt3(p1), b = Pt3(p2)
            Return New Double() {Math.Min(a(0), b(0)), Math.Min(a(1), b(1)), Math.Max(a(0), b(0)), Math.Max(a(1), b(1))}
        End Function

        Friend Function Inv(v As Double) As String
            Return v.ToString("R", Globalization.CultureInfo.InvariantCulture)
        End Function

        Friend Function ParseD(s As String) As Double
            If String.IsNullOrEmpty(s) Then Return 0
            Return Double.Parse(s.Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Module
End Namespace
