' STAND-IN for the Windows profile API of kernel32 (WritePrivateProfileStringW, GetPrivateProfileStringW),
' which Mono on Linux lacks. torvolio.INI hands on to it when the kernel32 call can't be made.
' It reads and writes the same INI text files: sections and keys match without regard to case, a file
' that starts with a UTF-16 byte order mark stays UTF-16, others are read and written as UTF-8.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text

Namespace WindowsApi
    Public Module PrivateProfile
        Private ReadOnly Gate As New Object

        ''' <summary>Sets Key in Section to Value; a Nothing Key removes the section, a Nothing Value the key.</summary>
        Public Function WritePrivateProfileString(ByVal Section As String, ByVal Key As String, ByVal Value As String, ByVal FileName As String) As Integer
            If Section Is Nothing Then Return 1
            SyncLock Gate
                Dim Enc As Encoding = Nothing
                Dim Lines As List(Of String) = ReadLines(FileName, Enc)
                Dim Start As Integer = FindSection(Lines, Section)
                If Start < 0 Then
                    If Key Is Nothing OrElse Value Is Nothing Then Return 1
                    Lines.Add("[" & Section & "]")
                    Lines.Add(Key & "=" & Value)
                Else
                    Dim Finish As Integer = SectionEnd(Lines, Start)
                    If Key Is Nothing Then
                        Lines.RemoveRange(Start, Finish - Start)
                    Else
                        Dim At As Integer = FindKey(Lines, Start, Finish, Key)
                        If Value Is Nothing Then
                            If At >= 0 Then Lines.RemoveAt(At)
                        ElseIf At >= 0 Then
                            Lines(At) = Key & "=" & Value
                        Else
                            Dim Last As Integer = Finish
                            Do While Last > Start + 1 AndAlso Lines(Last - 1).Trim() = ""
                                Last -= 1
                            Loop
                            Lines.Insert(Last, Key & "=" & Value)
                        End If
                    End If
                End If
                File.WriteAllText(FileName, String.Join(vbCrLf, Lines) & vbCrLf, Enc)
            End SyncLock
            Return 1
        End Function

        ''' <summary>
        ''' Copies the value of Key in Section (or Default) into Result, at most Size - 1 characters, and
        ''' returns their count. A Nothing Key gives the section's key names, each ended by a null
        ''' character.
        ''' </summary>
        Public Function GetPrivateProfileString(ByVal Section As String, ByVal Key As String, ByVal [Default] As String, ByVal Result As StringBuilder, ByVal Size As Integer, ByVal FileName As String) As Integer
            Dim Text As String
            SyncLock Gate
                Dim Lines As List(Of String) = ReadLines(FileName, Nothing)
                Dim Start As Integer = FindSection(Lines, Section)
                Dim Finish As Integer = If(Start < 0, -1, SectionEnd(Lines, Start))
                If Key Is Nothing Then
                    Text = ""
                    For i As Integer = Start + 1 To Finish - 1
                        If Lines(i).Contains("=") Then Text &= Lines(i).Substring(0, Lines(i).IndexOf("="c)).Trim() & ChrW(0)
                    Next
                Else
                    Dim At As Integer = If(Start < 0, -1, FindKey(Lines, Start, Finish, Key))
                    If At < 0 Then
                        Text = If([Default], "").TrimEnd()
                    Else
                        Text = Lines(At).Substring(Lines(At).IndexOf("="c) + 1).Trim()
                        If Text.Length > 1 AndAlso Text.StartsWith("""") AndAlso Text.EndsWith("""") Then Text = Text.Substring(1, Text.Length - 2)
                    End If
                End If
            End SyncLock
            If Text.Length > Size - 1 Then Text = Text.Substring(0, Math.Max(Size - 1, 0))
            Result.Length = 0
            Result.Append(Text)
            Return Text.Length
        End Function

        Private Function ReadLines(ByVal FileName As String, ByRef Enc As Encoding) As List(Of String)
            Enc = New UTF8Encoding(False)
            If Not File.Exists(FileName) Then Return New List(Of String)
            Dim Bytes As Byte() = File.ReadAllBytes(FileName)
            If Bytes.Length >= 2 AndAlso Bytes(0) = &HFF AndAlso Bytes(1) = &HFE Then Enc = Encoding.Unicode
            Dim Text As String = Enc.GetString(Bytes)
            If Text.Length > 0 AndAlso Text(0) = ChrW(&HFEFF) Then Text = Text.Substring(1)
            Dim Lines As New List(Of String)(Text.Replace(vbCrLf, vbLf).Split(ChrW(10)))
            If Lines.Count > 0 AndAlso Lines(Lines.Count - 1) = "" Then Lines.RemoveAt(Lines.Count - 1)
            Return Lines
        End Function

        Private Function IsSection(ByVal Line As String) As Boolean
            Dim t As String = Line.Trim()
            Return t.StartsWith("[") AndAlso t.EndsWith("]")
        End Function

        Private Function FindSection(ByVal Lines As List(Of String), ByVal Section As String) As Integer
            For i As Integer = 0 To Lines.Count - 1
                If IsSection(Lines(i)) AndAlso String.Equals(Lines(i).Trim().Substring(1, Lines(i).Trim().Length - 2).Trim(), Section.Trim(), StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Private Function SectionEnd(ByVal Lines As List(Of String), ByVal Start As Integer) As Integer
            For i As Integer = Start + 1 To Lines.Count - 1
                If IsSection(Lines(i)) Then Return i
            Next
            Return Lines.Count
        End Function

        Private Function FindKey(ByVal Lines As List(Of String), ByVal Start As Integer, ByVal Finish As Integer, ByVal Key As String) As Integer
            For i As Integer = Start + 1 To Finish - 1
                Dim Eq As Integer = Lines(i).IndexOf("="c)
                If Eq >= 0 AndAlso String.Equals(Lines(i).Substring(0, Eq).Trim(), Key.Trim(), StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function
    End Module
End Namespace
