' STAND-IN for StrCmpLogicalW of the Windows shell library (shlwapi), which Mono on Linux lacks.
' NativeMethods hands on to it when the shlwapi call can't be made. It compares as the shell sorts
' file names: runs of digits by their numeric value ("2" before "10"), other characters without
' regard to case.
Namespace WindowsApi
    Public Module ShellString
        Public Function StrCmpLogicalW(ByVal S1 As String, ByVal S2 As String) As Integer
            S1 = If(S1, "")
            S2 = If(S2, "")
            Dim i As Integer = 0, j As Integer = 0
            Do While i < S1.Length AndAlso j < S2.Length
                If Char.IsDigit(S1(i)) AndAlso Char.IsDigit(S2(j)) Then
                    Dim a As Integer = i, b As Integer = j
                    Do While i < S1.Length AndAlso Char.IsDigit(S1(i)) : i += 1 : Loop
                    Do While j < S2.Length AndAlso Char.IsDigit(S2(j)) : j += 1 : Loop
                    Dim n1 As String = S1.Substring(a, i - a).TrimStart("0"c), n2 As String = S2.Substring(b, j - b).TrimStart("0"c)
                    If n1.Length <> n2.Length Then Return If(n1.Length < n2.Length, -1, 1)
                    Dim c As Integer = String.CompareOrdinal(n1, n2)
                    If c <> 0 Then Return Math.Sign(c)
                Else
                    Dim c As Integer = String.Compare(S1(i).ToString(), S2(j).ToString(), StringComparison.CurrentCultureIgnoreCase)
                    If c <> 0 Then Return Math.Sign(c)
                    i += 1
                    j += 1
                End If
            Loop
            Return Math.Sign((S1.Length - i) - (S2.Length - j))
        End Function
    End Module
End Namespace
