' Sorts string lists in descending order. Each Nothing or empty argument becomes "", both strings
' go to NativeMethods.StrCmpLogicalW, and the result is negated, so sorting with this comparer
' yields that comparison's order in reverse.
Namespace torvolio
''' <summary>
''' Сортировка списка файлов обратно
''' </summary>
''' <remarks></remarks>
Public Class ListComparerObratno : Implements IComparer(Of String)

    Public Function Compare(ByVal x As String, ByVal y As String) As Integer Implements IComparer(Of String).Compare
        On Error Resume Next

        If x Is Nothing Then Stop
        If y Is Nothing Then Stop

        Dim a As String = CType(x, String)
        Dim b As String = CType(y, String)

        If (String.IsNullOrEmpty(a) Or a Is Nothing) Then
            a = ""
        End If

        If (String.IsNullOrEmpty(b) Or b Is Nothing) Then
            b = ""
        End If

        Dim z As Integer = NativeMethods.StrCmpLogicalW(a, b)
        Compare = z * -1
    End Function

End Class
End Namespace
