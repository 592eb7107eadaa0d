Option Strict Off

Imports System.Drawing.Design
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Imports System.Text.RegularExpressions


Namespace torvolio
    Public Class ConvertTo

        Private Shared Function ReplaceUplusToUnicode(Text As String) As String
            On Error Resume Next
            ' Matches "\U+" followed by four word characters, with upper-case U only.
            Dim regex As New Regex("\\U\+(\w{4})")
            Return regex.Replace(Text, Function(match)
                                           Dim hexCode As String = match.Groups(1).Value
                                           Dim unicodeChar As String
                                           Try
                                               ' Four hex digits give one UTF-16 char, so code
                                               ' points above FFFF cannot be written this way.
                                               unicodeChar = ChrW(Convert.ToInt32(hexCode, 16)).ToString()
                                           Catch ex As FormatException
                                               ' \w also matches letters that are not hex; those
                                               ' fail to parse and the escape is kept as written.
                                               unicodeChar = match.Value
                                           End Try
                                           Return unicodeChar
                                       End Function)
        End Function

        Public Shared Function ReplaceUTF8UplusToUnicode(Text As String) As String
            On Error Resume Next
            Dim regex As New Regex("\\[Uu](\w{4})")
            Return regex.Replace(Text, Function(match)
                                           Dim hexCode As String = match.Groups(1).Value
                                           Dim unicodeChar As String
                                           Try
                                               unicodeChar = ChrW(Convert.ToInt32(hexCode, 16)).ToString()
                                           Catch ex As FormatException
                                               unicodeChar = match.Value
                                           End Try
                                           Return unicodeChar
                                       End Function)
        End Function
        '**************************************************************************

    End Class

End Namespace
