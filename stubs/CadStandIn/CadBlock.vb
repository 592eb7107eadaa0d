' STAND-IN for the CAD application ("AutoCAD.Application" ProgID), written for this project.
' Blocks: model space, each layout's paper space and block definitions (AcadBlock), and the Blocks table.
Imports System.Collections
Imports System.Collections.Generic

Namespace CadStandIn

    ''' <summary>A block table record: a list of entities with a base point.</summary>
    Public Class AcadBlock
        Inherits AcadObject
        Implements IEnumerable

        Public Name As String = ""
        Friend Entities As New List(Of AcadEntity)
        Friend Origin As Double() = P3(0, 0)
        Friend LayoutObj As AcadLayout
        Public IsXRef As Boolean
        Friend Path As String = ""

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbBlockTableRecord"
            End Get
        End Property
        Friend ReadOnly Property IsLayout As Boolean
            Get
                Return LayoutObj IsNot Nothing
            End Get
        End Property
        Public ReadOnly Property Layout As Object
            Get
                Return LayoutObj
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Entities.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                Return Entities(Convert.ToInt32(Index))
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Entities.ToArray().GetEnumerator()
        End Function

        Public Overrides Sub Delete()
            Doc.BlocksColl.List.Remove(Me)
            For Each e In Entities.ToArray() : Doc.Unregister(e) : Next
            MyBase.Delete()
        End Sub

        ''' <summary>Adds an entity made elsewhere: owner, handle, current layer when none.</summary>
        Friend Function AddEntity(e As AcadEntity) As AcadEntity
            e.OwnerObj = Me
            Doc.Register(e)
            If TypeOf e Is AcadBlockReference Then
                For Each a In CType(e, AcadBlockReference).Attrs
                    a.OwnerObj = e : Doc.Register(a)
                Next
            End If
            Entities.Add(e)
            Return e
        End Function
        Private Function NewEnt(e As AcadEntity) As AcadEntity
            e.Layer = Doc.ActiveLayerName
            Return AddEntity(e)
        End Function

        Public Function AddLightWeightPolyline(VerticesList As Object) As Object
            Dim p As New AcadLWPolyline
            p.SetFlat(Dbl(VerticesList))
            Return NewEnt(p)
        End Function
        Public Function AddLine(StartPoint As Object, EndPoint As Object) As Object
            Return NewEnt(New AcadLine With {.SP = Pt3(StartPoint), .EP = Pt3(EndPoint)})
        End Function
        Public Function AddCircle(Center As Object, Radius As Double) As Object
            Return NewEnt(New AcadCircle With {.C = Pt3(Center), .Radius = Radius})
        End Function
        Public Function AddText(TextString As String, InsertionPoint As Object, Height As Double) As Object
            Return NewEnt(New AcadText With {.TextString = TextString, .Ins = Pt3(InsertionPoint), .Height = Height, .StyleName = Doc.ActiveStyleName})
        End Function
        Public Function AddMText(InsertionPoint As Object, Width As Double, Text As String) As Object
            Return NewEnt(New AcadMText With {.Ins = Pt3(InsertionPoint), .Width = Width, .TextString = Text, .StyleName = Doc.ActiveStyleName})
        End Function
        Public Function AddPViewport(Center As Object, Width As Double, Height As Double) As Object
            Return NewEnt(New AcadPViewport With {.C = Pt3(Center), .Width = Width, .Height = Height})
        End Function
        Public Function AddRaster(imageFileName As String, InsertionPoint As Object, ScaleFactor As Double, RotationAngle As Double) As Object
            Dim r As New AcadRasterImage With {.Org = Pt3(InsertionPoint), .Rotation = RotationAngle}
            r.ScaleFactor = ScaleFactor
            Return NewEnt(r)
        End Function
        Public Function AddTable(InsertionPoint As Object, NumRows As Integer, NumColumns As Integer, RowHeight As Double, ColWidth As Double) As Object
            Dim t As New AcadTable With {.Ins = Pt3(InsertionPoint), .StyleName = Doc.ActiveTableStyleName}
            For i As Integer = 1 To NumRows : t.RowH.Add(RowHeight) : Next
            For i As Integer = 1 To NumColumns : t.ColW.Add(ColWidth) : Next
            Return NewEnt(t)
        End Function
        ''' <summary>AddRegion(curves): one region per call, outlined by the curves' points in order.</summary>
        Public Function AddRegion(ObjectList As Object) As Object
            Dim g As New AcadGenericEntity With {.DxfName = "REGION", .ObjName = "AcDbRegion"}
            For Each o In CType(ObjectList, Array)
                Dim e = TryCast(o, AcadEntity)
                If e Is Nothing Then Continue For
                For Each sh In e.Shapes()
                    For Each p In sh.Pts
                        Dim last = If(g.Outline.Pts.Count > 0, g.Outline.Pts(g.Outline.Pts.Count - 1), Nothing)
                        If last Is Nothing OrElse Math.Abs(last(0) - p(0)) > 0.000001 OrElse Math.Abs(last(1) - p(1)) > 0.000001 Then g.Outline.Pts.Add(p)
                    Next
                Next
            Next
            Return New Object() {NewEnt(g)}
        End Function

        ''' <summary>InsertBlock(point, name or file path, sx, sy, sz, rotation): makes attributes from the definition.</summary>
        Public Function InsertBlock(InsertionPoint As Object, Name As String, Xscale As Double, Yscale As Double, ZScale As Double, Rotation As Double, Optional Password As Object = Nothing) As Object
            Dim def = Doc.BlocksColl.Find(Name)
            If def Is Nothing AndAlso IO.File.Exists(Name) Then def = Doc.BlocksColl.FromFile(Name, IO.Path.GetFileNameWithoutExtension(Name), False)
            If def Is Nothing Then Throw New Runtime.InteropServices.COMException("Block not found: " & Name, -2145386476)
            Dim br As New AcadBlockReference With {.BlockName = def.Name, .Ins = Pt3(InsertionPoint), .XScaleFactor = Xscale, .YScaleFactor = Yscale, .ZScaleFactor = ZScale, .Rotation = Rotation, .Layer = Doc.ActiveLayerName}
            br.Doc = Doc
            Dim x = br.Xf()
            For Each e In def.Entities
                Dim ad = TryCast(e, AcadAttribute)
                If ad Is Nothing OrElse ad.Constant Then Continue For
                Dim a As New AcadAttributeReference With {.TagString = ad.TagString, .TextString = ad.TextString, .Ins = CType(ad.Ins.Clone(), Double()), .Height = ad.Height, .Rotation = ad.Rotation, .StyleName = ad.StyleName, .Alignment = ad.Alignment, .Invisible = ad.Invisible, .Layer = ad.Layer}
                a.Transform(x)
                br.Attrs.Add(a)
            Next
            Return AddEntity(br)
        End Function

        Public Function AttachExternalReference(PathName As String, Name As String, InsertionPoint As Object, Xscale As Double, Yscale As Double, ZScale As Double, Rotation As Double, bOverlay As Boolean, Optional Password As Object = Nothing) As Object
            Dim def = Doc.BlocksColl.Find(Name)
            If def Is Nothing Then
                If IO.File.Exists(PathName) Then
                    def = Doc.BlocksColl.FromFile(PathName, Name, True)
                Else
                    def = Doc.BlocksColl.AddBlock(Name, P3(0, 0))
                    def.IsXRef = True : def.Path = PathName
                End If
            End If
            Return InsertBlock(InsertionPoint, def.Name, Xscale, Yscale, ZScale, Rotation)
        End Function
    End Class

    ''' <summary>The Blocks table (definitions and the layout blocks).</summary>
    Public Class AcadBlocks
        Inherits AcadNamedCollection(Of AcadBlock)

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbBlockTable"
            End Get
        End Property
        Friend Overrides Function ItemName(item As AcadBlock) As String
            Return item.Name
        End Function
        Friend Function AddBlock(name As String, origin As Double()) As AcadBlock
            Return AddNew(New AcadBlock With {.Name = name, .Origin = origin})
        End Function
        ''' <summary>A definition from a drawing file of the stand-in's format: its model space entities and blocks.</summary>
        Friend Function FromFile(path As String, name As String, xref As Boolean) As AcadBlock
            Dim src = CadFile.Load(Doc.App, path)
            Dim def = AddBlock(name, P3(0, 0))
            def.IsXRef = xref : def.Path = path
            For Each sb In src.BlocksColl.List
                If sb.IsLayout OrElse Find(sb.Name) IsNot Nothing Then Continue For
                Dim nb = AddBlock(sb.Name, sb.Origin)
                For Each e In sb.Entities : nb.AddEntity(e.CloneEntity()) : Next
            Next
            For Each e In src.ModelBlock.Entities : def.AddEntity(e.CloneEntity()) : Next
            Return def
        End Function
    End Class
End Namespace
