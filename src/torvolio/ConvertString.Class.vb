Option Strict Off

Imports System.Drawing.Design
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Namespace torvolio
    ''' <summary>
    ''' Converts number lists between the comma form ",1,2,3," and the range form "1-3".
    ''' </summary>
    Public Class ConvertString
        '/////////////////////////////////////////////////////////////////
        'ConvertStrToNomerFormatNol     
        '_________________________________________________________________

        Public Shared Function ConvertStrToNomerFormatNol(ByVal InputStr As String,
                                                          ByVal StrFormat As String) As String
            ' Formats InputStr with a .NET custom numeric format; "#" means no formatting and
            ' returns the text unchanged.
            On Error Resume Next

            If StrFormat = "#" Then Return InputStr
            If InputStr.Contains(".") Then
                ' Appending ".#" allows at most one decimal digit, so "000" builds "{0:000.#}" and
                ' 7.5 becomes "007.5".
                InputStr = API.CStr_TolkoTochka(String.Format("{0:" & StrFormat & ".#}", API.CDbl_Text(InputStr)))
            Else
                InputStr = String.Format("{0:" & StrFormat & "}", API.CDbl_Text(InputStr))
            End If


            Return InputStr
        End Function

        '/////////////////////////////////////////////////////////////////
        'ConvertStrZapiataiaToStrZapTire     
        '_________________________________________________________________

        Public Shared Function ConvertStrZapiataiaToStrZapTire(ByVal InputStr As String) As String
            ' Compresses an ascending comma list into ranges. A run of two stays as "5,6" and
            ' longer runs become "1-3", so "1,2,3,5,6,8" gives "1-3,5,6,8". Items may already be
            ' ranges.
            On Error Resume Next


            If InputStr = "" Then
                Return ""
            End If

            ' A single item or range is already in its final form.
            If Not InputStr.Contains(",") Then
                Return InputStr
            End If

            ' Drops the outer commas left by the expanded form ",1,2,3,".
            InputStr = InputStr.Trim(","c)


            If InputStr = "" Then
                Return ""
            End If


            Dim aInputStr As String() = InputStr.Split(",")
            Dim currentlyAcc As String = ""

            Dim aNomer As String() = aInputStr(0).Split("-")
            Dim nomeriz As Integer = CInt(aNomer(0))
            Dim nomerdo As Integer = CInt(aNomer(aNomer.Length() - 1))


            currentlyAcc = nomeriz

            For i = 1 To aInputStr.Length() - 1 Step 1

                aNomer = aInputStr(i).Split("-")
                Dim us As Integer = CInt(aNomer(0))
                Dim ue As Integer = CInt(aNomer(aNomer.Length() - 1))

                ' Only an item that starts right after the current end extends the run; descending
                ' or repeated numbers start a new run.
                If us = nomerdo + 1 Then
                    nomerdo = ue
                Else
                    If nomerdo = nomeriz + 1 Then
                        currentlyAcc = currentlyAcc & "," & nomerdo
                    End If
                    If nomerdo > nomeriz + 1 Then
                        currentlyAcc = currentlyAcc & "-" & nomerdo
                    End If
                    nomeriz = us
                    nomerdo = ue
                    currentlyAcc = currentlyAcc & "," & nomeriz
                End If

            Next

            ' Flushes the last run the same way as inside the loop.
            If nomerdo = nomeriz + 1 Then
                currentlyAcc = currentlyAcc & "," & nomerdo
            End If

            If nomerdo > nomeriz + 1 Then
                currentlyAcc = currentlyAcc & "-" & nomerdo
            End If

            Return currentlyAcc
        End Function


        '/////////////////////////////////////////////////////////////////
        'ConvertStrZapTireToStrZapiataia     
        '_________________________________________________________________

        Public Shared Function ConvertStrZapTireToStrZapiataia(ByVal InputStr As String,
                                                               ByVal RemoveDuplicat As Boolean,
                                                               ByVal SortStroka As Boolean) As String
            ' Expands "1-3,5" to ",1,2,3,5,". The result keeps a leading and a trailing comma so
            ' each number can be found as ",n,".
            On Error Resume Next

            If InputStr = "" Then
                Return ""
            End If
            '-------------
            'чистка
            InputStr = InputStr.Replace(",,", ",")
            InputStr = InputStr.Replace("--", "-")

            ' A dash without a partner is dropped, so "1-,3" becomes "1,3".
            InputStr = InputStr.Replace("-,", ",")
            InputStr = InputStr.Replace(",-", ",")

            InputStr = InputStr.Trim("-"c)
            InputStr = InputStr.Trim(","c)

            If InputStr = "" Then
                Return ""
            End If

            Dim aInputStr As String() = InputStr.Split(",")
            Dim currentlyAcc As String = ","
            '-------------
            For Each s As String In aInputStr

                If s.Contains("-") Then '"10-20"

                    Dim ars As String() = s.Split("-")

                    Dim nums As Integer = CInt(ars(0))
                    ' Only the first two parts of "a-b-c" are used.
                    Dim nume As Integer = CInt(ars(1))

                    Dim numsI As Integer = nums

                    Dim numeI As Integer = nume

                    ' A reversed range such as "5-3" expands in ascending order.
                    If numsI > numeI Then
                        numsI = nume
                        numeI = nums
                    End If

                    For i = numsI To numeI Step 1
                        currentlyAcc = currentlyAcc & i & ","
                    Next


                Else

                    currentlyAcc = currentlyAcc & s & ","

                End If

            Next

            If currentlyAcc = "," Then
                Return ""
            End If
            If currentlyAcc = ",," Then
                Return ""
            End If
            '-------------
            If RemoveDuplicat Then
                currentlyAcc = RemoveDuplicatesConvertStrZapTireToStrZapiataia(currentlyAcc)
            End If
            '-------------
            If SortStroka Then
                currentlyAcc = SortConvertStrZapTireToStrZapiataia(currentlyAcc)
            End If

            Return currentlyAcc
        End Function

        '////////////////////////////////
        'RemoveDuplicatesConvertStrZapTireToStrZapiataia
        '________________________________

        Private Shared Function RemoveDuplicatesConvertStrZapTireToStrZapiataia(ByVal InputStr As String) As String
            ' Keeps the first occurrence of each number in its original order. The empty split
            ' parts at both ends add a doubled comma, which the final Replace folds back, so
            ' ",2,1,2," gives ",2,1,".
            On Error Resume Next

            Dim aInputStr As String() = InputStr.Split(",")
            Dim currentlyAcc As String = ","

            For i As Integer = 0 To aInputStr.Length - 1
                If Not currentlyAcc.ToString.Contains("," & aInputStr(i) & ",") Then
                    currentlyAcc = currentlyAcc & aInputStr(i) & ","
                End If
            Next
            currentlyAcc = currentlyAcc.Replace(",,", ",")

            Return currentlyAcc
        End Function


        '////////////////////////////////
        'SortConvertStrZapTireToStrZapiataia
        '________________________________

        Private Shared Function SortConvertStrZapTireToStrZapiataia(ByVal InputStr As String) As String
            On Error Resume Next

            Dim aInputStr = InputStr.Split(",")
            Dim currentlyAcc As String = ","

            ' Orders by API.CDbl_Text value rather than by text; the Contains check below also
            ' drops repeats.
            Array.Sort(aInputStr, New ArrayComparer)   ' сортировка

            For i = 0 To aInputStr.Length - 1
                Dim c As String = aInputStr(i)
                If Not currentlyAcc.ToString.Contains("," & c & ",") Then
                    currentlyAcc = currentlyAcc & c & ","
                End If
            Next
            currentlyAcc = currentlyAcc.Replace(",,", ",")

            Return currentlyAcc
        End Function

        '=============================================
        Private Class ArrayComparer : Implements IComparer

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
                Implements IComparer.Compare
                Dim output As Integer
                On Error Resume Next
                ' DBNull and Nothing become "" before conversion.
                If IsDBNull(x) Then x = ""
                If IsDBNull(y) Then y = ""

                If x Is Nothing Then x = ""
                If y Is Nothing Then y = ""

                If String.IsNullOrEmpty(x) Then x = ""
                If String.IsNullOrEmpty(y) Then y = ""

                Dim double1 As Double = API.CDbl_Text(x)
                Dim double2 As Double = API.CDbl_Text(y)
                output = 1 * double1.CompareTo(double2)

                Return output
            End Function
        End Class
        '=============================================

    End Class
End Namespace
