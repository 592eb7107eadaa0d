' STAND-IN for the maker's library kdmreverscadx64.dll, which can't be had here.
' It holds only the members the program calls. It makes no licence key: Activation and
' GetKeyActivation never answer what the program compares with, so the licence gate stays shut.
' GetObjectCAD/CreateObjectCAD hand out the class of a loaded assembly that carries <ProgId(progId)>
' (the CAD stand-in, assembly CadStandIn), one running instance per ProgID in the process.
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Runtime.InteropServices

Namespace kdmreverscadx64
    Public Class Kdmreverscadclass
        Private Shared ReadOnly Running As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>The running application of that ProgID, or Nothing.</summary>
        Public Function GetObjectCAD(ByVal progId As String) As Object
            SyncLock Running
                Dim app As Object = Nothing
                If Running.TryGetValue(progId, app) Then Return app
            End SyncLock
            Return Nothing
        End Function

        ''' <summary>Starts a new application of that ProgID, or Nothing when none is served.</summary>
        Public Function CreateObjectCAD(ByVal progId As String) As Object
            Try
                Dim t As Type = FindProgId(progId)
                If t Is Nothing Then Return Nothing
                Dim app As Object = Activator.CreateInstance(t)
                SyncLock Running
                    Running(progId) = app
                End SyncLock
                Return app
            Catch
                Return Nothing
            End Try
        End Function

        Private Shared Function FindProgId(ByVal progId As String) As Type
            Dim list As New List(Of Assembly)(AppDomain.CurrentDomain.GetAssemblies())
            Try
                list.Add(Assembly.Load("CadStandIn"))
            Catch
            End Try
            For Each asm As Assembly In list
                Dim types As Type()
                Try
                    types = asm.GetTypes()
                Catch
                    Continue For
                End Try
                For Each t As Type In types
                    Dim attr = CType(Attribute.GetCustomAttribute(t, GetType(ProgIdAttribute)), ProgIdAttribute)
                    If attr IsNot Nothing AndAlso String.Equals(attr.Value, progId, StringComparison.OrdinalIgnoreCase) Then Return t
                Next
            Next
            Return Nothing
        End Function

        ' The licence calls: the stand-in keeps no licence and answers no key.
        Public Sub StartDLL(ByVal mode As String)
        End Sub
        Public Sub GetPass(ByVal n As Integer)
        End Sub
        Public Sub SetPass(ByVal n As Integer)
        End Sub
        Public Sub GetLib(ByVal n As Integer)
        End Sub
        Public Sub SetLib(ByVal n As Integer)
        End Sub
        Public Function Activation(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer, ByVal d As Integer, ByVal e As Integer) As String
            Return ""
        End Function
        Public Function GetKeyActivation() As String
            Return ""
        End Function
        Public Sub GetAbout(ByVal s As String)
        End Sub
    End Class
End Namespace
