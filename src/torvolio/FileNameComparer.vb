Imports System.Collections



Namespace torvolio
''' <summary>'
''' Сортировка списка файлов
''' </summary>
''' <remarks></remarks>
Public Class FileNameComparer : Implements IComparer

    ''' <summary>
    ''' Используется логическая сортировка как в Windows
    ''' </summary>
    ''' <param name="x"></param>
    ''' <param name="y"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        On Error Resume Next

        If x Is Nothing Then Stop
        If y Is Nothing Then Stop

        Dim a As String = CType(x, String)
        Dim b As String = CType(y, String)

        ' Nothing and empty strings are compared as "".
        If (String.IsNullOrEmpty(a) Or a Is Nothing) Then
            a = ""
        End If

        If (String.IsNullOrEmpty(b) Or b Is Nothing) Then
            b = ""
        End If


        ' StrCmpLogicalW is the Windows natural order: case-insensitive, with digit runs compared
        ' as numbers, so "file2" sorts before "file10".
        Dim z As Integer = NativeMethods.StrCmpLogicalW(a, b)
        Compare = z * 1
    End Function
End Class
End Namespace
