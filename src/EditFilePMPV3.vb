' Loads a brace-structured text (keys written as "name" :) into the grids of a FormTempEditFilePMP
' and writes an edited copy back to disk. GetSizeParam reads the meta, udm/media/size and
' media/description sections into Tablica and the driver name box, and GetDescriptionParam reads
' the description entries into TableDescription. Each extracted section is kept in module fields.
' ReplaseParam later searches for the size and description fields in the original content and
' replaces them with text rebuilt from the grids, storing the result in NewStrContent. SaveFilePmp
' then writes NewStrContent, so the calls must run in that order.
Imports System.IO
Imports System.Text.RegularExpressions

Module EditFilePMPV3
    ''' <summary>
    ''' Holds the edited content built by ReplaseParam; SaveFilePmp writes exactly this text, so it
    ''' stays Nothing until ReplaseParam has run.
    ''' </summary>
    Dim NewStrContent As String
    ''' <summary>
    ''' Each section field holds an exact substring of the loaded content; ReplaseParam uses
    ''' SectionSize and SectionDescription as search keys, so they must come from the same text that
    ''' is later passed as OrigStrContent.
    ''' </summary>
    Dim SectionMeta As String
    Dim SectionUdm As String
    Dim SectionMedia As String
    Dim SectionSize As String
    Dim SectionDescription As String

    ''' <summary>
    ''' Fills one Tablica row per numbered size block, then attaches width, height and the raw
    ''' description block to every row whose media description name matches a description entry's
    ''' name.
    ''' </summary>
    Public Sub GetSizeParam(ByRef FormEditFilePMP As FormTempEditFilePMP, ByVal Str As String)
        ' Any runtime error moves on to the next statement, so a malformed entry leaves its cells
        ' empty instead of stopping the load.
        On Error Resume Next
        FormEditFilePMP.Tablica.Rows.Clear()
        SectionMeta = GetSection(Str, "meta"" :")
        GetMetaNameDriver(FormEditFilePMP, SectionMeta)
        SectionUdm = GetSection(Str, "udm"" :")
        SectionMedia = GetSection(SectionUdm, "media"" :")
        SectionSize = GetSection(SectionMedia, "size"" :")
        ' Each match is a number followed by the first {...} after it; the lazy (.+?) stops at the
        ' first }, and Singleline lets the body span lines. For "3" : { "localized_name" : "A4" },
        ' group 1 is 3 and group 2 is the body.
        Dim coll_BlocksSize As MatchCollection = Regex.Matches(SectionSize, "(\d+).+?[{](.+?)[}]", RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.Singleline)
        Dim CountRowBlocksSize As Integer = coll_BlocksSize.Count
        ' Rows are created up front so the indexed cell writes below have a row to land in.
        FormEditFilePMP.Tablica.RowCount = CountRowBlocksSize
        For num As Integer = 0 To coll_BlocksSize.Count - 1
            Dim blockMatch As Match = coll_BlocksSize(num)
            ' The whole matched block text is kept so ReplaseParam can write it back, renumbered.
            FormEditFilePMP.Tablica(ColBlockSizePMP, num).Value = blockMatch.ToString
            Dim Nomer As String = blockMatch.Groups(1).Value
            Dim GroupParam As String = blockMatch.Groups(2).Value
            GroupParam = GroupParam.Trim(" ")
            Dim massinfo As String() = GroupParam.Split(New String() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = 0 To massinfo.Length - 1
                Dim StrReplace As String = massinfo(i).Trim(" ")
                If StrReplace.Contains("localized_name"" :") Then
                    ' Splitting on every colon keeps only the text between the first and second
                    ' colon. For "localized_name" : "A4", the pieces give the value A4 once
                    ' spaces, commas and quotes are trimmed.
                    Dim mass_Text As String() = StrReplace.Split(New [String]() {":"}, StringSplitOptions.RemoveEmptyEntries)
                    Dim NamePar As String = mass_Text(0).Trim(" ").Trim(",")
                    Dim ValueStr As String = mass_Text(1).Trim(" ").Trim(",").Trim(Chr(34))
                    Dim NewLenght As String = torvolio.ConvertTo.ReplaceUTF8UplusToUnicode(ValueStr)
                    FormEditFilePMP.Tablica(ColFormatNamePMP, num).Value = NewLenght
                End If
                If StrReplace.Contains("media_description_name"" :") Then
                    Dim mass_Text As String() = StrReplace.Split(New [String]() {":"}, StringSplitOptions.RemoveEmptyEntries)
                    Dim NamePar As String = mass_Text(0).Trim(" ").Trim(",")
                    Dim ValueStr As String = mass_Text(1).Trim(" ").Trim(",").Trim(Chr(34))
                    Dim NewLenght As String = torvolio.ConvertTo.ReplaceUTF8UplusToUnicode(ValueStr)
                    FormEditFilePMP.Tablica(ColMediaDescriptionNamePMP, num).Value = NewLenght
                End If
            Next
        Next

        ' The description section is taken from the same media section as size, not from the whole
        ' file.
        SectionDescription = GetSection(SectionMedia, "description"" :")
        Dim coll_Description As MatchCollection = Regex.Matches(SectionDescription, "(\d+).+?[{](.+?)[}]", RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.Singleline)

        For num As Integer = 0 To coll_Description.Count - 1
            Dim blockMatch As Match = coll_Description(num)
            Dim Nomer As String = blockMatch.Groups(1).Value
            Dim GroupParam As String = blockMatch.Groups(2).Value
            GroupParam = GroupParam.Trim(" ")
            Dim massinfo As String() = GroupParam.Split(New String() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim MediaDescriptionName As String = ""
            Dim MediaDescriptionWidth As String = ""
            Dim MediaDescriptionHeigth As String = ""
            For i As Integer = 0 To massinfo.Length - 1
                Dim StrReplace As String = massinfo(i).Trim(" ")
                ' Any line containing name matches here, so when several such lines exist in one
                ' block, the last one sets MediaDescriptionName.
                If StrReplace.Contains("name") Then
                    Dim mass_Text As String() = StrReplace.Split(New [String]() {":"}, StringSplitOptions.RemoveEmptyEntries)
                    Dim NamePar As String = mass_Text(0).Trim(" ").Trim(",").Trim(Chr(34))
                    Dim ValueStr As String = mass_Text(1).Trim(" ").Trim(",").Trim(Chr(34))
                    Dim NewLenght As String = torvolio.ConvertTo.ReplaceUTF8UplusToUnicode(ValueStr)
                    MediaDescriptionName = NewLenght
                End If
                If StrReplace.Contains("media_bounds_urx") Then
                    Dim mass_Text As String() = StrReplace.Split(New [String]() {":"}, StringSplitOptions.RemoveEmptyEntries)
                    Dim NamePar As String = mass_Text(0).Trim(" ").Trim(",").Trim(Chr(34))
                    Dim ValueStr As String = mass_Text(1).Trim(" ").Trim(",").Trim(Chr(34))
                    MediaDescriptionWidth = ValueStr
                End If
                If StrReplace.Contains("media_bounds_ury") Then
                    Dim mass_Text As String() = StrReplace.Split(New [String]() {":"}, StringSplitOptions.RemoveEmptyEntries)
                    Dim NamePar As String = mass_Text(0).Trim(" ").Trim(",").Trim(Chr(34))
                    Dim ValueStr As String = mass_Text(1).Trim(" ").Trim(",").Trim(Chr(34))
                    MediaDescriptionHeigth = ValueStr
                End If
            Next

            ' A description entry can fill several rows when more than one size block names it;
            ' entries with an empty name never match.
            For x As Integer = 0 To FormEditFilePMP.Tablica.RowCount - 1
                If MediaDescriptionName <> "" AndAlso FormEditFilePMP.Tablica(ColMediaDescriptionNamePMP, x).Value = MediaDescriptionName Then
                    FormEditFilePMP.Tablica(ColBlockDescriptionPMP, x).Value = blockMatch.ToString
                    FormEditFilePMP.Tablica(ColFormatWidthPMP, x).Value = MediaDescriptionWidth
                    FormEditFilePMP.Tablica(ColFormatHeightPMP, x).Value = MediaDescriptionHeigth
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds TableDescription with one row per numbered description block, storing the full
    ''' block text and its name value. Like GetSizeParam, it overwrites the module section fields.
    ''' </summary>
    Public Sub GetDescriptionParam(ByRef FormEditFilePMP As FormTempEditFilePMP, ByVal Str As String)
        On Error Resume Next
        FormEditFilePMP.TableDescription.Rows.Clear()
        SectionMeta = GetSection(Str, "meta"" :")
        SectionUdm = GetSection(Str, "udm"" :")
        SectionMedia = GetSection(SectionUdm, "media"" :")
        SectionDescription = GetSection(SectionMedia, "description"" :")

        Dim coll_Description As MatchCollection = Regex.Matches(SectionDescription, "(\d+).+?[{](.+?)[}]", RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.Singleline)
        Dim CountRowBlocksSize As Integer = coll_Description.Count
        FormEditFilePMP.TableDescription.RowCount = CountRowBlocksSize
        For num As Integer = 0 To coll_Description.Count - 1
            Dim blockMatch As Match = coll_Description(num)
            FormEditFilePMP.TableDescription(ColDescriptionItemPMP, num).Value = blockMatch.ToString
            Dim Nomer As String = blockMatch.Groups(1).Value
            Dim GroupParam As String = blockMatch.Groups(2).Value
            GroupParam = GroupParam.Trim(" ")
            Dim massinfo As String() = GroupParam.Split(New String() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = 0 To massinfo.Length - 1
                Dim StrReplace As String = massinfo(i).Trim(" ")
                If StrReplace.Contains("name"" :") Then
                    Dim mass_Text As String() = StrReplace.Split(New [String]() {":"}, StringSplitOptions.RemoveEmptyEntries)
                    Dim NamePar As String = mass_Text(0).Trim(" ").Trim(",").Trim(Chr(34))
                    Dim ValueStr As String = mass_Text(1).Trim(" ").Trim(",").Trim(Chr(34))
                    FormEditFilePMP.TableDescription(ColDescriptionNamePMP, num).Value = ValueStr
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns the balanced {...} that follows the first occurrence of NameSection, including both
    ''' braces, or Nothing when the name is absent.
    ''' </summary>
    Private Function GetSection(ByVal Str As String, ByVal NameSection As String)
        On Error Resume Next
        Dim StartIndex As Integer = Str.IndexOf(NameSection)
        If StartIndex < 0 Then Return Nothing
        ' The search for the opening brace starts at the name's last character, so a { inside the
        ' name text is not picked up.
        StartIndex = StartIndex + (NameSection.Length - 1)
        StartIndex = Str.IndexOf("{", StartIndex)
        Dim EndIndex As Integer = StartIndex
        Dim CounetFigureBr As Integer = 0
        ' Counts nesting depth and stops when it returns to zero. EndIndex trails one position
        ' behind the closing brace. For "{a}" starting at 0, the loop exits at x=2 with
        ' EndIndex=1, and the length 1-0+2=3 yields "{a}".
        For x As Integer = StartIndex To Str.Length - 1
            If Str(x) = "{" Then
                CounetFigureBr += 1
            End If
            If Str(x) = "}" Then
                CounetFigureBr -= 1
            End If
            If CounetFigureBr = 0 Then
                Exit For
            End If
            EndIndex = x
        Next
        Dim StrReturn As String = Str.Substring(StartIndex, EndIndex - StartIndex + 1 + 1)
        Return StrReturn
    End Function

    ''' <summary>
    ''' Shows the value of the first driver_tag_line entry in TXT_NameDriver and ignores later ones.
    ''' </summary>
    Private Sub GetMetaNameDriver(ByRef FormEditFilePMP As FormTempEditFilePMP, ByVal Str As String)
        On Error Resume Next
        Dim massinfo As String() = Str.Split(New String() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = 0 To massinfo.Length - 1
            Dim StrReplace As String = massinfo(i).Trim(" ")
            If StrReplace.Contains("driver_tag_line"" :") Then
                Dim mass_Text As String() = StrReplace.Split(New [String]() {":"}, StringSplitOptions.RemoveEmptyEntries)
                Dim NamePar As String = mass_Text(0).Trim(" ").Trim(",").Trim(Chr(34))
                Dim ValueStr As String = mass_Text(1).Trim(" ").Trim(",").Trim(Chr(34))
                FormEditFilePMP.TXT_NameDriver.Text = ValueStr
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the size and description sections from the grid rows. It depends on SectionSize and
    ''' SectionDescription having been filled from OrigStrContent by the Get methods beforehand.
    ''' </summary>
    Public Sub ReplaseParam(ByRef FormEditFilePMP As FormTempEditFilePMP, ByVal OrigStrContent As String)
        On Error Resume Next
        Dim NewParamBlockSize As String = ""
        Dim NewParamDescription As String = ""
        For x As Integer = 0 To FormEditFilePMP.Tablica.RowCount - 1
            Dim StrBlockSize As String = FormEditFilePMP.Tablica(ColBlockSizePMP, x).Value
            ' Blocks are renumbered by row position, so deleted or reordered rows produce a
            ' consecutive 0-based sequence.
            StrBlockSize = RegexReplaceNomer(StrBlockSize, x)
            ' The stored block text starts at the digit, without the key's opening quote, so a
            ' quote is prepended along with a newline and indentation.
            NewParamBlockSize += vbLf + "     " + Chr(34) + StrBlockSize
            If x <> FormEditFilePMP.Tablica.RowCount - 1 Then
                NewParamBlockSize += ","
            End If
        Next

        For x As Integer = 0 To FormEditFilePMP.TableDescription.RowCount - 1
            Dim StrDescription As String = FormEditFilePMP.TableDescription(ColDescriptionItemPMP, x).Value
            StrDescription = RegexReplaceNomer(StrDescription, x)
            NewParamDescription += vbLf + "     " + Chr(34) + StrDescription
            If x <> FormEditFilePMP.TableDescription.RowCount - 1 Then
                NewParamDescription += ","
            End If
        Next

        NewStrContent = OrigStrContent
        ' Adds a line break and indentation before the closing brace so the replacement keeps the
        ' section's layout.
        NewParamBlockSize += vbLf + "    "
        ' Replace swaps every occurrence of the old section text; if the text is not found, the
        ' content is left unchanged.
        NewStrContent = OrigStrContent.Replace(SectionSize, "{" + NewParamBlockSize + "}")
        NewParamDescription += vbLf + "    "
        NewStrContent = NewStrContent.Replace(SectionDescription, "{" + NewParamDescription + "}")
    End Sub

    ''' <summary>
    ''' Rewrites the number in a block's header (digits up to the first {). For 7" : { with NewNomer
    ''' 0, the header becomes 0" : {; the block body is left as it was.
    ''' </summary>
    Public Function RegexReplaceNomer(ByVal Str As String, ByVal NewNomer As String) As String
        Dim headerMatch As Match = Regex.Matches(Str, "(\d+).+?[{]", RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.Singleline)(0)
        Dim Nomer As String = headerMatch.Groups(1).Value
        Try
            ' Every occurrence of the old digits within the header is replaced, not only the
            ' leading one.
            Dim NewValueStr As String = headerMatch.Value.Replace(Nomer, NewNomer)
            Return Str.Replace(headerMatch.Value, NewValueStr)
        Catch ex As Exception
            Return Str
        End Try
    End Function

    ''' <summary>
    ''' Writes whatever ReplaseParam last produced, replacing any existing file.
    ''' </summary>
    Sub SaveFilePmp(ByVal FullPathFile As String)
        ' Error trapping is turned off here, so a failed write raises to the caller instead of
        ' being skipped.
        On Error GoTo 0
        IO.File.WriteAllText(FullPathFile, NewStrContent)
    End Sub

    ''' <summary>
    ''' Takes each character's code-page byte from Asc and decodes the resulting byte sequence as
    ''' UTF-8. This turns UTF-8 bytes that were read one character per byte back into their real
    ''' characters; for example, the two bytes C3 A9 become é.
    ''' </summary>
    Public Function UTF8toWin(ByVal InpStr As String) As String
        Dim Str(InpStr.Length - 1) As Byte
        For x As Long = 0 To InpStr.Length - 1
            Str(x) = CByte(Asc(InpStr.Substring(x, 1)))
        Next
        Return System.Text.Encoding.UTF8.GetString(Str)
    End Function
End Module
