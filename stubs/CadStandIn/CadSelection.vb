' STAND-IN for the CAD application ("AutoCAD.Application" ProgID), written for this project.
' Selection sets and the DXF group-code filters: 0 type (wildcards, comma lists), 2 block name,
' 8 layer, 60 visibility, 66 attributes follow, 67 paper/model, 69 viewport ID, 70 flags, 90 vertex count,
' 410 layout name, 1001 xdata application, other codes given in the file; -4 "<OR" "OR>" "<AND"
' "AND>" "<NOT" "NOT>" "<XOR" "XOR>" and the relational operators (= != /= <> < <= > >= *).
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace CadStandIn

    Friend Module DxfFilter
        Private Class Node
            Public Kind As String = "AND"   ' AND, OR, NOT, XOR, TEST
            Public Children As New List(Of Node)
            Public Code As Integer
            Public Value As Object
            Public Op As String = "="
        End Class

        ''' <summary>True when the entity passes the filter (no filter = every entity).</summary>
        Friend Function Matches(e As AcadEntity, types As Object, values As Object) As Boolean
            If IsMissing(types) OrElse IsMissing(values) Then Return True
            Dim t As Array = CType(types, Array), v As Array = CType(values, Array)
            If t.Length = 0 Then Return True
            Dim codes(t.Length - 1) As Integer, vals(t.Length - 1) As Object
            For i As Integer = 0 To t.Length - 1
                codes(i) = Convert.ToInt32(t.GetValue(i)) : vals(i) = v.GetValue(i)
            Next
            Dim pos As Integer = 0
            Dim root As New Node With {.Kind = "AND"}
            ParseInto(root, codes, vals, pos, Nothing)
            Return Eval(root, e)
        End Function

        Private Sub ParseInto(parent As Node, codes As Integer(), vals As Object(), ByRef pos As Integer, closer As String)
            Dim op As String = "="
            While pos < codes.Length
                Dim c = codes(pos), v = vals(pos)
                pos += 1
                If c = -4 Then
                    Dim s = CStr(v).Trim().ToUpperInvariant()
                    If s.StartsWith("<") AndAlso s.Length > 1 AndAlso Char.IsLetter(s(1)) Then
                        Dim n As New Node With {.Kind = s.Substring(1)}
                        ParseInto(n, codes, vals, pos, s.Substring(1) & ">")
                        parent.Children.Add(n)
                    ElseIf s.EndsWith(">") AndAlso s.Length > 1 AndAlso Char.IsLetter(s(0)) Then
                        Return
                    Else
                        op = s
                    End If
                Else
                    parent.Children.Add(New Node With {.Kind = "TEST", .Code = c, .Value = v, .Op = op})
                    op = "="
                End If
            End While
        End Sub

        Private Function Eval(n As Node, e As AcadEntity) As Boolean
            Select Case n.Kind
                Case "TEST" : Return Test(n, e)
                Case "OR"
                    For Each c In n.Children
                        If Eval(c, e) Then Return True
                    Next
                    Return False
                Case "NOT"
                    For Each c In n.Children
                        If Eval(c, e) Then Return False
                    Next
                    Return True
                Case "XOR"
                    Dim k As Integer = 0
                    For Each c In n.Children
                        If Eval(c, e) Then k += 1
                    Next
                    Return k = 1
                Case Else
                    For Each c In n.Children
                        If Not Eval(c, e) Then Return False
                    Next
                    Return True
            End Select
        End Function

        Private Function Test(n As Node, e As AcadEntity) As Boolean
            Dim vals = e.DxfValues(n.Code)
            For Each ev In vals
                If Compare(ev, n.Value, n.Op) Then Return True
            Next
            Return False
        End Function

        Private Function Compare(actual As Object, wanted As Object, op As String) As Boolean
            If op = "*" Then Return True
            If TypeOf wanted Is String AndAlso Not IsNumber(actual) Then
                Dim m = WcMatch(Convert.ToString(actual), CStr(wanted))
                If op = "!=" OrElse op = "/=" OrElse op = "<>" Then Return Not m
                Return m
            End If
            Dim a As Double, b As Double
            If Not Double.TryParse(Convert.ToString(actual, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, a) Then
                Return String.Equals(Convert.ToString(actual), Convert.ToString(wanted), StringComparison.OrdinalIgnoreCase)
            End If
            If Not Double.TryParse(Convert.ToString(wanted, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, b) Then Return False
            Select Case op
                Case "!=", "/=", "<>" : Return a <> b
                Case "<" : Return a < b
                Case "<=" : Return a <= b
                Case ">" : Return a > b
                Case ">=" : Return a >= b
                Case "&" : Return (CLng(a) And CLng(b)) <> 0
                Case "&=" : Return (CLng(a) And CLng(b)) = CLng(b)
                Case Else : Return a = b
            End Select
        End Function

        Private Function IsNumber(o As Object) As Boolean
            Return TypeOf o Is Integer OrElse TypeOf o Is Short OrElse TypeOf o Is Long OrElse TypeOf o Is Double OrElse TypeOf o Is Single OrElse TypeOf o Is Boolean
        End Function

        ''' <summary>wcmatch: comma-separated patterns, ~ negates, # digit, @ letter, . other, * ? [..] and ` escape; case-insensitive.</summary>
        Friend Function WcMatch(s As String, pattern As String) As Boolean
            For Each p In SplitPatterns(pattern)
                Dim neg = p.StartsWith("~") AndAlso p.Length > 1
                Dim body = If(neg, p.Substring(1), p)
                Dim m = Regex.IsMatch(If(s, ""), "^" & ToRegex(body) & "$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If m Xor neg Then Return True
            Next
            Return False
        End Function

        Private Function SplitPatterns(pattern As String) As List(Of String)
            Dim r As New List(Of String)
            Dim cur As New Text.StringBuilder
            Dim i As Integer = 0
            While i < pattern.Length
                Dim ch = pattern(i)
                If ch = "`"c AndAlso i + 1 < pattern.Length Then
                    cur.Append(ch).Append(pattern(i + 1)) : i += 2 : Continue While
                End If
                If ch = ","c Then r.Add(cur.ToString()) : cur.Clear() Else cur.Append(ch)
                i += 1
            End While
            r.Add(cur.ToString())
            Return r
        End Function

        Private Function ToRegex(p As String) As String
            Dim sb As New Text.StringBuilder
            Dim i As Integer = 0
            While i < p.Length
                Dim ch = p(i)
                Select Case ch
                    Case "`"c
                        If i + 1 < p.Length Then sb.Append(Regex.Escape(p(i + 1).ToString())) : i += 1
                    Case "*"c : sb.Append(".*")
                    Case "?"c : sb.Append(".")
                    Case "#"c : sb.Append("[0-9]")
                    Case "@"c : sb.Append("\p{L}")
                    Case "."c : sb.Append("[^\p{L}0-9]")
                    Case "["c
                        Dim j = p.IndexOf("]"c, i + 1)
                        If j < 0 Then
                            sb.Append("\[")
                        Else
                            Dim inner = p.Substring(i + 1, j - i - 1)
                            Dim neg = inner.StartsWith("~")
                            If neg Then inner = inner.Substring(1)
                            sb.Append("[").Append(If(neg, "^", "")).Append(inner.Replace("\", "\\")).Append("]")
                            i = j
                        End If
                    Case Else : sb.Append(Regex.Escape(ch.ToString()))
                End Select
                i += 1
            End While
            Return sb.ToString()
        End Function
    End Module

    ''' <summary>A named selection set (AcadSelectionSet).</summary>
    Public Class AcadSelectionSet
        Implements IEnumerable
        Friend Doc As AcadDocument
        Public Name As String = ""
        Friend Items As New List(Of AcadEntity)

        Public ReadOnly Property Count As Integer
            Get
                Items.RemoveAll(Function(e) e.Doc Is Nothing)
                Return Items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                Return Items(Convert.ToInt32(Index))
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.ToArray().GetEnumerator()
        End Function

        Private Sub AddUnique(list As IEnumerable(Of AcadEntity))
            For Each e In list
                If Not Items.Contains(e) Then Items.Add(e)
            Next
        End Sub

        ''' <summary>Select(mode, p1, p2, types, values). Modes: 0 window, 1 crossing, 4 last, 5 and 11 all
        ''' (model space and every layout); window/crossing work on the current space.</summary>
        Public Sub [Select](Mode As Integer, Optional Point1 As Object = Nothing, Optional Point2 As Object = Nothing, Optional FilterType As Object = Nothing, Optional FilterData As Object = Nothing)
            Dim found As New List(Of AcadEntity)
            Select Case Mode
                Case 5, 11
                    For Each blk In Doc.SpaceBlocks()
                        For Each e In blk.Entities
                            If DxfFilter.Matches(e, FilterType, FilterData) Then found.Add(e)
                        Next
                    Next
                Case 0, 1
                    Dim r = Rect(Point1, Point2)
                    For Each e In Doc.CurrentSpaceBlock().Entities
                        Dim sh = e.Shapes()
                        Dim hit = If(Mode = 0, ShapesInside(sh, r), ShapesCross(sh, r))
                        If hit AndAlso DxfFilter.Matches(e, FilterType, FilterData) Then found.Add(e)
                    Next
                Case 4
                    Dim ents = Doc.CurrentSpaceBlock().Entities
                    If ents.Count > 0 AndAlso DxfFilter.Matches(ents(ents.Count - 1), FilterType, FilterData) Then found.Add(ents(ents.Count - 1))
                Case Else
                    Throw New COMException("Selection mode not supported by the stand-in: " & Mode, -2147024809)
            End Select
            AddUnique(found)
        End Sub

        ''' <summary>SelectOnScreen([types, values]): takes the next pick from AcadApplication.Picks: a String of
        ''' handles ("1A,2B") or two points (crossing window). An empty queue acts as a cancelled pick.</summary>
        Public Sub SelectOnScreen(Optional FilterType As Object = Nothing, Optional FilterData As Object = Nothing)
            Dim pick = AcadApplication.NextPick()
            If TypeOf pick Is String Then
                For Each h In CStr(pick).Split(New Char() {","c, " "c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
                    Dim e = TryCast(Doc.FindHandle(h), AcadEntity)
                    If e IsNot Nothing AndAlso DxfFilter.Matches(e, FilterType, FilterData) AndAlso Not Items.Contains(e) Then Items.Add(e)
                Next
            Else
                Dim p2 = AcadApplication.NextPick()
                [Select](1, pick, p2, FilterType, FilterData)
            End If
        End Sub

        Public Sub Clear()
            Items.Clear()
        End Sub
        Public Sub Delete()
            Items.Clear()
            Doc.SelSets.List.Remove(Me)
        End Sub
        Public Sub [Erase]()
            For Each e In Items.ToArray() : e.Delete() : Next
            Items.Clear()
        End Sub
    End Class

    Public Class AcadSelectionSets
        Implements IEnumerable
        Friend Doc As AcadDocument
        Friend List As New List(Of AcadSelectionSet)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    For Each s In List
                        If String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return s
                    Next
                    Throw New COMException("Key not found", -2145386476)
                End If
                Return List(Convert.ToInt32(Index))
            End Get
        End Property
        ''' <summary>Add(name): a new empty set; an existing name is an error, as in the CAD.</summary>
        Public Function Add(Name As String) As Object
            For Each s In List
                If String.Equals(s.Name, Name, StringComparison.OrdinalIgnoreCase) Then Throw New COMException("Duplicate record name", -2145386405)
            Next
            Dim ss As New AcadSelectionSet With {.Doc = Doc, .Name = Name}
            List.Add(ss)
            Return ss
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToArray().GetEnumerator()
        End Function
    End Class
End Namespace
