Option Strict Off

Imports System.Text.RegularExpressions
Imports Microsoft.VisualBasic

Namespace torvolio
    Public Class RegexCAD

        '/////////////////////////////////////////////////////////////////
        'UnformatText
        '_________________________________________________________________
        ''' <summary>
        ''' Returns the plain text of a text, attribute, MText or table cell read from the drawing:
        ''' formatting codes with a value (\A1; \C3; \c255; \fArial|b0|i0; \FArial; \H2.5x; \Q15;
        ''' \T1.1; \W0.8; \pxqc;), on/off codes (\L \l \O \o \K \k) and braces { } are removed;
        ''' \S1/2; becomes 1/2 (\S2^; becomes 2); \U+00D8 becomes its character; \~ becomes a space;
        ''' \\ \{ \} become \ { }; %%c %%d %%p become Ø ° ±, %%nnn the character nnn, %%% a %, and
        ''' %%u %%o %%k are removed.
        ''' Line breaks (\P, \X, \N and CR/LF) become a single space when OdnaStroka is True, and the
        ''' result is trimmed, e.g. "{\fArial|b1;Plan}\Pfloor 1" gives "Plan floor 1"; with False
        ''' they become vbCrLf.
        ''' </summary>
        Public Shared Function UnformatText(ByVal Text As String, ByVal OdnaStroka As Boolean) As String
            On Error Resume Next
            If String.IsNullOrEmpty(Text) Then Return ""

            Dim Rezult As String = Text

            ' Escaped characters are set aside in private-use characters so that the steps below
            ' do not read them as codes.
            Rezult = Rezult.Replace("\\", ChrW(&HE000)).Replace("\{", ChrW(&HE001)).Replace("\}", ChrW(&HE002))

            ' Unicode characters: \U+XXXX.
            Rezult = Regex.Replace(Rezult, "\\U\+([0-9A-Fa-f]{4})", Function(m As Match) ChrW(System.Convert.ToInt32(m.Groups(1).Value, 16)).ToString())

            ' Stacked text: \Stop/bottom; \Stop#bottom; \Stop^bottom;
            Rezult = Regex.Replace(Rezult, "\\S([^;]*?)([/#^])([^;]*);",
                                   Function(m As Match)
                                       If m.Groups(2).Value = "^" Then Return m.Groups(1).Value & m.Groups(3).Value
                                       Return m.Groups(1).Value & "/" & m.Groups(3).Value
                                   End Function)

            ' Codes with a value ending in ";".
            Rezult = Regex.Replace(Rezult, "\\[ACcFfHQTWp][^;]*;", "")

            ' On/off codes.
            Rezult = Regex.Replace(Rezult, "\\[LlOoKk]", "")

            ' Line and column breaks.
            Rezult = Regex.Replace(Rezult, "\\[PXN]|\r\n|\r|\n", vbLf)

            Rezult = Rezult.Replace("\~", " ")
            Rezult = Rezult.Replace("{", "").Replace("}", "")

            ' %% codes of single-line texts.
            Rezult = Regex.Replace(Rezult, "%%(\d{3})", Function(m As Match) ChrW(CInt(m.Groups(1).Value)).ToString())
            Rezult = Regex.Replace(Rezult, "%%[cC]", "Ø")
            Rezult = Regex.Replace(Rezult, "%%[dD]", "°")
            Rezult = Regex.Replace(Rezult, "%%[pP]", "±")
            Rezult = Regex.Replace(Rezult, "%%[uUoOkK]", "")
            Rezult = Rezult.Replace("%%%", "%")

            Rezult = Rezult.Replace(ChrW(&HE000), "\").Replace(ChrW(&HE001), "{").Replace(ChrW(&HE002), "}")

            If OdnaStroka Then
                Rezult = Rezult.Replace(vbLf, " ").Trim()
            Else
                Rezult = Rezult.Replace(vbLf, vbCrLf)
            End If

            Return Rezult
        End Function

    End Class

End Namespace
