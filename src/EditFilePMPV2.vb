' Parses the text of a PMP paper-size file into the editing grids and writes an edited copy back
' as a compressed file. GetSection cuts brace-delimited sections out of the text; GetSizeParam and
' GetDescriptionParam fill Tablica and TableDescription with one row per numbered block, keeping
' each block's raw text in a cell. The section strings are module-level, so ReplaseParam needs a
' prior parse of the same text to know what to replace; it renumbers the edited blocks, splices
' them in and leaves the result in NewStrContent, which SaveFilePmp compresses with zlib and
' writes after a header, a checksum and two lengths.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Ionic.Zlib

Module EditFilePMPV2

    ''' <summary>
    ''' Edited file text, set by ReplaseParam and compressed by SaveFilePmp, so SaveFilePmp must run
    ''' only after ReplaseParam.
    ''' </summary>
    Dim NewStrContent As String

    ''' <summary>
    ''' Section texts from the last parse, each including its outer braces; ReplaseParam looks for
    ''' SectionSize and SectionDescription in the text it is given, so they must come from parsing
    ''' that same text.
    ''' </summary>
    Dim SectionMeta As String
    Dim SectionUdm As String
    Dim SectionMedia As String
    Dim SectionSize As String
    Dim SectionDescription As String


    ''' <summary>
    ''' Fills Tablica with one row per numbered block of the udm media size section, then joins rows
    ''' to the numbered blocks of the media description section by media description name to fill
    ''' width, height and the description block cell; the meta section's driver tag line goes to
    ''' TXT_NameDriver.
    ''' </summary>
    Sub GetSizeParam(ByRef FormEditFilePMP As FormTempEditFilePMP, ByVal Str As String)
        On Error Resume Next

        FormEditFilePMP.Tablica.Rows.Clear()

        SectionMeta = GetSection(Str, "meta{")
        GetMetaNameDriver(FormEditFilePMP, SectionMeta)

        SectionUdm = GetSection(Str, "udm{")

        SectionMedia = GetSection(SectionUdm, "media{")

        SectionSize = GetSection(SectionMedia, "size{")


        ' Each match runs from a number and its opening brace to the next closing brace, across
        ' lines because of Singleline, so a block holding its own inner braces ends at the first
        ' inner one. For "3{ x=1 }", group 1 is "3" and group 2 is " x=1 ".
        Dim SetTokensSIZE As MatchCollection = Regex.Matches(SectionSize, "(\d+)[{](.+?)[}]", RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.Singleline)
        Dim CountSIZE As Integer = SetTokensSIZE.Count
        FormEditFilePMP.Tablica.RowCount = CountSIZE
        For i As Integer = 0 To SetTokensSIZE.Count - 1 Step 1
            Dim MatchSIZE As Match = SetTokensSIZE(i)

            ' The whole block, number and braces included, is kept so ReplaseParam can write it
            ' back with only its number changed.
            FormEditFilePMP.Tablica.Item(ColBlockSizePMP, i).Value = MatchSIZE.ToString

            Dim iSIZE As String = MatchSIZE.Groups(1).Value
            Dim BodySIZE As String = MatchSIZE.Groups(2).Value.Trim(" "c)

            Dim strLinesSIZE As String() = BodySIZE.Split(New String() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
            For ii As Integer = 0 To strLinesSIZE.Length - 1 Step 1
                Dim strLineSIZE As String = strLinesSIZE(ii).Trim(" "c)
                If strLineSIZE.Contains("localized_name=") Then
                    ' Splitting on every '=' leaves in element 1 only the text between the first
                    ' and second '='; the quotes are then trimmed, so localized_name="A4" gives
                    ' A4.
                    Dim tmpSIZE = strLineSIZE.Split(New String() {"="}, StringSplitOptions.RemoveEmptyEntries)

                    Dim valSIZE0 As String = tmpSIZE(0).Trim(" "c)
                    Dim valSIZE1 As String = tmpSIZE(1).Trim(" "c).Trim(""""c)

                    FormEditFilePMP.Tablica.Item(ColFormatNamePMP, i).Value = valSIZE1
                End If
                If strLineSIZE.Contains("media_description_name=") Then
                    Dim tmpSIZE = strLineSIZE.Split(New String() {"="}, StringSplitOptions.RemoveEmptyEntries)

                    Dim valSIZE0 As String = tmpSIZE(0).Trim(" "c)
                    Dim valSIZE1 As String = tmpSIZE(1).Trim(" "c).Trim(""""c)

                    FormEditFilePMP.Tablica.Item(ColMediaDescriptionNamePMP, i).Value = valSIZE1

                End If

            Next

        Next

        SectionDescription = GetSection(SectionMedia, "description{")
        Dim SetTokensDESCRIPTION As MatchCollection = Regex.Matches(SectionDescription, "(\d+)[{](.+?)[}]", RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.Singleline)
        For i As Integer = 0 To SetTokensDESCRIPTION.Count - 1 Step 1
            Dim MatchDESCRIPTION As Match = SetTokensDESCRIPTION(i)
            Dim iDESCRIPTION As String = MatchDESCRIPTION.Groups(1).Value
            Dim BodyDESCRIPTION As String = MatchDESCRIPTION.Groups(2).Value.Trim(" "c)

            Dim strLinesDESCRIPTION As String() = BodyDESCRIPTION.Split(New String() {vbLf}, StringSplitOptions.RemoveEmptyEntries)

            Dim MediaDescriptionName As String = ""
            Dim UrxMM As String = ""
            Dim UryMM As String = ""

            For ii As Integer = 0 To strLinesDESCRIPTION.Length - 1 Step 1
                Dim strLineDESCRIPTION As String = strLinesDESCRIPTION(ii).Trim(" "c)
                ' Any line containing "name" matches here, so if several do, the last one in the
                ' block sets MediaDescriptionName.
                If strLineDESCRIPTION.Contains("name") Then
                    Dim tmpDESCRIPTION = strLineDESCRIPTION.Split(New String() {"="}, StringSplitOptions.RemoveEmptyEntries)

                    Dim valDESCRIPTION As String = tmpDESCRIPTION(0).Trim(" "c)
                    Dim valDESCRIPTION1 As String = tmpDESCRIPTION(1).Trim(" "c).Trim(""""c)

                    MediaDescriptionName = valDESCRIPTION1
                End If
                ' The bounds values are kept as written, without quote trimming, and become the
                ' width and height cells.
                If strLineDESCRIPTION.Contains("media_bounds_urx") Then
                    Dim tmpDESCRIPTION = strLineDESCRIPTION.Split(New String() {"="}, StringSplitOptions.RemoveEmptyEntries)

                    Dim valDESCRIPTION As String = tmpDESCRIPTION(0).Trim(" "c)
                    Dim valDESCRIPTION1 As String = tmpDESCRIPTION(1).Trim(" "c)

                    UrxMM = valDESCRIPTION1
                End If
                If strLineDESCRIPTION.Contains("media_bounds_ury") Then
                    Dim tmpDESCRIPTION = strLineDESCRIPTION.Split(New String() {"="}, StringSplitOptions.RemoveEmptyEntries)

                    Dim valDESCRIPTION As String = tmpDESCRIPTION(0).Trim(" "c)
                    Dim valDESCRIPTION1 As String = tmpDESCRIPTION(1).Trim(" "c)

                    UryMM = valDESCRIPTION1
                End If

            Next

            ' Each size row whose media description name equals this block's name takes the block
            ' text and its urx and ury; rows with no matching block keep those cells empty, and a
            ' block without a name matches no row.
            For ii As Integer = 0 To FormEditFilePMP.Tablica.RowCount - 1 Step 1
                If MediaDescriptionName <> "" AndAlso FormEditFilePMP.Tablica.Item(ColMediaDescriptionNamePMP, ii).Value = MediaDescriptionName Then
                    FormEditFilePMP.Tablica.Item(ColBlockDescriptionPMP, ii).Value = MatchDESCRIPTION.ToString
                    FormEditFilePMP.Tablica.Item(ColFormatWidthPMP, ii).Value = UrxMM
                    FormEditFilePMP.Tablica.Item(ColFormatHeightPMP, ii).Value = UryMM
                End If
            Next

        Next

    End Sub


    ''' <summary>
    ''' Fills TableDescription with one row per numbered block of the udm media description section,
    ''' keeping the raw block and its quoted name. It resets SectionMeta, SectionUdm, SectionMedia
    ''' and SectionDescription but leaves SectionSize from the last GetSizeParam call.
    ''' </summary>
    Sub GetDescriptionParam(ByRef FormEditFilePMP As FormTempEditFilePMP, ByVal Str As String)
        On Error Resume Next

        FormEditFilePMP.TableDescription.Rows.Clear()

        SectionMeta = GetSection(Str, "meta{")
        SectionUdm = GetSection(Str, "udm{")
        SectionMedia = GetSection(SectionUdm, "media{")
        SectionDescription = GetSection(SectionMedia, "description{")

        Dim SetTokensDESCRIPTION As MatchCollection = Regex.Matches(SectionDescription, "(\d+)[{](.+?)[}]", RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.Singleline)
        Dim CountDESCRIPTION As Integer = SetTokensDESCRIPTION.Count
        FormEditFilePMP.TableDescription.RowCount = CountDESCRIPTION
        For i As Integer = 0 To SetTokensDESCRIPTION.Count - 1 Step 1
            Dim MatchDESCRIPTION As Match = SetTokensDESCRIPTION(i)
            FormEditFilePMP.TableDescription.Item(ColDescriptionItemPMP, i).Value = MatchDESCRIPTION.ToString

            Dim iDESCRIPTION As String = MatchDESCRIPTION.Groups(1).Value
            Dim BodyDESCRIPTION As String = MatchDESCRIPTION.Groups(2).Value.Trim(" "c)

            Dim strLinesDESCRIPTION As String() = BodyDESCRIPTION.Split(New String() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
            For ii As Integer = 0 To strLinesDESCRIPTION.Length - 1 Step 1
                Dim strLineDESCRIPTION As String = strLinesDESCRIPTION(ii).Trim(" "c)
                ' "name=" also matches keys that end in it, so the last such line in the block
                ' wins.
                If strLineDESCRIPTION.Contains("name=") Then
                    Dim tmpDESCRIPTION = strLineDESCRIPTION.Split(New String() {"="}, StringSplitOptions.RemoveEmptyEntries)

                    Dim valDESCRIPTION As String = tmpDESCRIPTION(0).Trim(" "c)
                    Dim valDESCRIPTION1 As String = tmpDESCRIPTION(1).Trim(" "c).Trim(""""c)

                    FormEditFilePMP.TableDescription.Item(ColDescriptionNamePMP, i).Value = valDESCRIPTION1
                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' Returns the first section whose header occurs in Str, from the header's closing opening
    ''' brace through its matching closing brace, found by counting brace depth; Nothing when the
    ''' header is absent. For Str "a{ b{x} }" and header "a{", the scan starts at index 1, the depth
    ''' goes 1, 2, 1, 0 and the result is "{ b{x} }".
    ''' </summary>
    Private Function GetSection(ByVal Str As String, ByVal NameSection As String)
        On Error Resume Next

        Dim NameSectionStart As Integer = Str.IndexOf(NameSection)
        If NameSectionStart < 0 Then Return Nothing
        NameSectionStart = NameSectionStart + (NameSection.Length - 1)
        Dim Start_i As Integer = NameSectionStart
        Dim Count_Skob As Integer = 0
        Dim End_i As Integer = NameSectionStart

        Dim SectionText As String


        For i As Integer = Start_i To Str.Length - 1 Step 1
            If Str(i) = "{"c Then Count_Skob = Count_Skob + 1
            If Str(i) = "}"c Then Count_Skob = Count_Skob - 1

            If (Count_Skob = 0) Then Exit For
            End_i = i
        Next

        ' End_i stops one character before the closing brace, so the two extra characters take
        ' that brace in. If the braces never balance, the length runs past the string, the error
        ' is skipped and Nothing is returned.
        SectionText = Str.Substring(NameSectionStart, End_i - NameSectionStart + 1 + 1)

        Return SectionText
    End Function


    ''' <summary>
    ''' Puts the quoted value of the first driver_tag_line= line into TXT_NameDriver and stops;
    ''' without such a line the text box keeps its text.
    ''' </summary>
    Private Sub GetMetaNameDriver(ByRef FormEditFilePMP As FormTempEditFilePMP, ByVal Str As String)
        On Error Resume Next

        Dim strLines As String() = Str.Split(New String() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
        For ii As Integer = 0 To strLines.Length - 1 Step 1
            Dim strLine As String = strLines(ii).Trim(" "c)
            If strLine.Contains("driver_tag_line=") Then
                Dim tmp = strLine.Split(New String() {"="}, StringSplitOptions.RemoveEmptyEntries)

                Dim val0 As String = tmp(0).Trim(" "c)
                Dim val1 As String = tmp(1).Trim(" "c).Trim(""""c)

                FormEditFilePMP.TXT_NameDriver.Text = val1

                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the size and description sections from the raw block cells of Tablica and
    ''' TableDescription, renumbering blocks 0, 1, 2 in grid order, and splices them into the
    ''' original text; two size rows whose blocks start "7{" and "2{" are written as "0{" and "1{".
    ''' </summary>
    Sub ReplaseParam(ByRef FormEditFilePMP As FormTempEditFilePMP, ByVal OrigStrContent As String)
        On Error Resume Next

        Dim NewSectionSize As String = ""
        Dim NewSectionDescription As String = ""

        For i As Integer = 0 To FormEditFilePMP.Tablica.RowCount - 1 Step 1
            Dim BlockSizePMP As String = FormEditFilePMP.Tablica.Item(ColBlockSizePMP, i).Value
            BlockSizePMP = RegexReplaceNomer(BlockSizePMP, i)
            NewSectionSize = NewSectionSize & vbLf & "   " & BlockSizePMP
        Next
        For i As Integer = 0 To FormEditFilePMP.TableDescription.RowCount - 1 Step 1
            Dim DescriptionPMP As String = FormEditFilePMP.TableDescription.Item(ColDescriptionItemPMP, i).Value
            DescriptionPMP = RegexReplaceNomer(DescriptionPMP, i)
            NewSectionDescription = NewSectionDescription & vbLf & "   " & DescriptionPMP
        Next

        NewStrContent = OrigStrContent
        ' Blocks sit on LF lines indented three spaces, and the closing brace goes on a line
        ' indented two.
        NewSectionSize = NewSectionSize & vbLf + "  "
        ' SectionSize includes its outer braces, so they are added back; String.Replace swaps
        ' every occurrence of the old section text.
        NewStrContent = OrigStrContent.Replace(SectionSize, "{" & NewSectionSize & "}")
        NewSectionDescription = NewSectionDescription & vbLf + "  "
        NewStrContent = NewStrContent.Replace(SectionDescription, "{" & NewSectionDescription & "}")

    End Sub

    ''' <summary>
    ''' Replaces the number in front of the first opening brace of Str with NewNomer: "12{ a }" with
    ''' 3 becomes "3{ a }". The new text replaces every occurrence of the matched number-brace in
    ''' Str. A Str with no number-brace, or Nothing, throws before the Try, and ReplaseParam then
    ''' keeps the block with its old number.
    ''' </summary>
    Function RegexReplaceNomer(ByVal Str As String, ByVal NewNomer As String) As String
        Dim Match As Match = Regex.Matches(Str, "(\d+)[{]", RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.Singleline)(0)
        Dim iSIZE As String = Match.Groups(1).Value
        Try
            Dim testReplace As String = Match.Value.Replace(iSIZE, NewNomer)
            Dim result As String = Str.Replace(Match.Value, testReplace)
            Return result
        Catch ex As Exception
            Return Str
        End Try
    End Function

    ''' <summary>
    ''' Writes NewStrContent in compressed form: the header text, then three 4-byte fields
    ''' (checksum, uncompressed length, compressed length), then the zlib data. The lengths are
    ''' Long, but only their first four bytes are written, which on a little-endian machine are the
    ''' low 32 bits.
    ''' </summary>
    Sub SaveFilePmp(ByVal FullPathFile As String)
        ' Errors are not suppressed here, so a path that cannot be written, or NewStrContent still
        ' Nothing, raises to the caller.
        On Error GoTo 0

        Dim File_Length As Long
        Dim File_Length_Before As Long
        Dim File_Length_After As Long

        File_Length = System.Text.Encoding.Default.GetByteCount(NewStrContent)
        File_Length_Before = File_Length
        Dim Compressed As Byte() = CompressBytes(System.Text.Encoding.Default.GetBytes(NewStrContent))
        File_Length_After = Compressed.Length

        Dim Header As String = "PIAFILEVERSION_2.0,PC3VER1,compress" & Chr(13) & Chr(10) & "pmzlibcodec"

        ' FileMode.Create replaces an existing file, so no bytes of an older, longer file remain.
        Using NewFileStream As Stream = File.Open(FullPathFile, FileMode.Create, FileAccess.ReadWrite)
            NewFileStream.Write(System.Text.Encoding.Default.GetBytes(Header), 0, System.Text.Encoding.Default.GetBytes(Header).Length)

            ' The checksum field is the Adler-32 of the compressed data that follows the header.
            NewFileStream.Write(BitConverter.GetBytes(Adler.Adler32(1UI, Compressed, 0, Compressed.Length)), 0, 4)

            NewFileStream.Write(BitConverter.GetBytes(File_Length_Before), 0, 4)
            NewFileStream.Write(BitConverter.GetBytes(File_Length_After), 0, 4)

            NewFileStream.Write(Compressed, 0, Compressed.Length)
        End Using

    End Sub

    ''' <summary>
    ''' Disposing the ZlibStream flushes the last compressed bytes, and leaveOpen True keeps Buffer
    ''' usable afterwards, so ToArray must come after the inner Using.
    ''' </summary>
    Private Function CompressBytes(ByVal Data As Byte()) As Byte()
        Using Buffer As New MemoryStream()
            Using Compressor As New ZlibStream(Buffer, CompressionMode.Compress, CompressionLevel.BestCompression, True)
                Compressor.Write(Data, 0, Data.Length)
            End Using
            Return Buffer.ToArray()
        End Using
    End Function

End Module
