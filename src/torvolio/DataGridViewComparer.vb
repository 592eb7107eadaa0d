' Supplies IComparer implementations that order DataGridViewRow objects by the values of one to
' five cells, each chosen by column index. Every Compare reads its cells with CStr, maps missing
' or unreadable values to "", then compares column by column. The first column pair that differs
' decides, and later columns are read but not used. Text keys go through
' NativeMethods.StrCmpLogicalW and numeric keys through API.CDbl_Text followed by CompareTo. The
' result is multiplied by a direction factor set in the constructor, so -1 reverses the order; one
' class keeps a separate factor for each of its two columns.
Imports System.Windows.Forms

Namespace torvolio
''' <summary>
''' Sorts rows on a single column with NativeMethods.StrCmpLogicalW, the Windows shell's logical
''' comparison. It orders runs of digits by numeric value, so "item2" comes before "item10", where
''' an ordinal comparison would put "item10" first.
''' </summary>
Public Class GridRowComparer1AsString
    Implements System.Collections.IComparer

    ''' <summary>
    ''' Zero-based index into each row's Cells collection. It is public and can be changed after
    ''' construction. An index the row does not have raises an error inside Compare that is skipped,
    ''' so that column reads as "" for every row and never separates them.
    ''' </summary>
    Public SortStolbec1 As Int32
    ''' <summary>
    ''' Defaults to 1, meaning ascending, until a constructor sets it.
    ''' </summary>
    Public SortOrderModifier As Int32 = 1

    ''' <summary>
    ''' Stores the direction factor and the column index without checking either. Callers pass 1 for
    ''' ascending or -1 for descending. Only the sign of the product matters to a sort, and 0 would
    ''' make every pair compare equal.
    ''' </summary>
    Public Sub New(
            ByVal SortNaprav As Int32,
            ByVal SortCol1 As Int32
          )
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
    End Sub

    ''' <summary>
    ''' Returns a negative, zero or positive Int32 for x before, equal to or after y. Both arguments
    ''' are expected to be DataGridViewRow objects. The value comes from one cell of each row,
    ''' compared as text and then scaled by SortOrderModifier.
    ''' </summary>
    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare

        ' With On Error Resume Next, any runtime error in this function is swallowed and execution
        ' continues with the next statement. A failing cast or cell read therefore leaves the
        ' affected variable at its default instead of aborting the sort.
        On Error Resume Next
        ' Stop breaks into the debugger when a row is missing. If execution goes on, the cast
        ' yields Nothing and the later cell read fails and is skipped, so the missing row is
        ' compared as if its cell held "".
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        Dim StrLeft As String
        Dim StrRight As String

        ' CType fails on an object that is not a DataGridViewRow. The error is skipped and the
        ' variable stays Nothing, which again ends in a comparison against "".
        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' links sortieren
        StrLeft = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        StrRight = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)
        ' CStr returns Nothing for a cell whose Value is Nothing and raises an error for a value
        ' it cannot convert; after the skipped error the string is still Nothing. These two lines
        ' map every such case to "", so the comparison receives real strings and empty cells
        ' compare equal to each other.
        If (String.IsNullOrEmpty(StrLeft)) Or (StrLeft Is Nothing) Then StrLeft = ""
        If (String.IsNullOrEmpty(StrRight)) Or (StrRight Is Nothing) Then StrRight = ""

        ' Only the sign of the result is used. Example: StrLeft "A9" and StrRight "A10" give a
        ' negative value, because 9 is below 10 as a number.
        Dim RetVal As Int32 = NativeMethods.StrCmpLogicalW(StrLeft, StrRight)

        ' Multiplying by the direction factor flips the sign for descending order. A result of -1
        ' with SortOrderModifier -1 becomes 1, which places the "A10" row before the "A9" row.
        Return RetVal * SortOrderModifier

    End Function
End Class

''' <summary>
''' Single-column comparer that orders the column by numeric value rather than by text. Each cell
''' string, empty ones included, is passed to API.CDbl_Text, and the two results are compared with
''' CompareTo. What a blank or non-numeric string turns into depends on API.CDbl_Text, so such cells
''' sort wherever that value falls.
''' </summary>
Public Class GridRowComparer1AsDouble
    Implements System.Collections.IComparer

    ''' <summary>
    ''' Same roles as in GridRowComparer1AsString: a Cells index and a factor whose sign sets the
    ''' direction; the constructor overwrites the default of 1.
    ''' </summary>
    Public SortStolbec1 As Int32
    Public SortOrderModifier As Int32 = 1

    ''' <summary>
    ''' Same contract as the text comparer's constructor: there is no validation, and the sign of
    ''' SortNaprav selects the direction.
    ''' </summary>
    Public Sub New(
            ByVal SortNaprav As Int32,
            ByVal SortCol1 As Int32
          )
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
    End Sub

    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare

        On Error Resume Next
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        Dim StrLeft As String
        Dim StrRight As String

        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' рассматривать номера как числа а не строки 11 должно стоят не 012
        ' links sortieren
        StrLeft = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        StrRight = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)

        ' Empty and unconvertible cells become "" before conversion, so API.CDbl_Text receives a
        ' string for every row, never Nothing.
        If (String.IsNullOrEmpty(StrLeft)) Or (StrLeft Is Nothing) Then StrLeft = ""
        If (String.IsNullOrEmpty(StrRight)) Or (StrRight Is Nothing) Then StrRight = ""

        ' If either conversion or CompareTo raises an error, the statement is skipped and RetVal
        ' keeps its initial 0, so the two rows count as equal.
        Dim RetVal As Int32 = API.CDbl_Text(StrLeft).CompareTo(API.CDbl_Text(StrRight))

        ' If API.CDbl_Text yields 12 and 3 for cells "12" and "3", RetVal is positive and 12 sorts
        ' after 3, whereas a plain text order would put "12" first. With SortOrderModifier -1 the
        ' product is negative and the "12" row moves ahead.
        Return RetVal * SortOrderModifier

    End Function
End Class


''' <summary>
''' Two-column text comparer. The second column is consulted only when the first compares equal. One
''' direction factor applies to the combined result, so both keys reverse together.
''' </summary>
Public Class GridRowComparer2AsString

    Implements System.Collections.IComparer

    Public SortStolbec1 As Int32
    ''' <summary>
    ''' Index of the tie-breaking column. It may equal SortStolbec1, in which case the tie-break
    ''' never changes the outcome.
    ''' </summary>
    Public SortStolbec2 As Int32

    Public SortOrderModifier As Int32 = 1

    Public Sub New(
            ByVal SortNaprav As Int32,
            ByVal SortCol1 As Int32,
            ByVal SortCol2 As Int32
          )
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2

    End Sub

    ''' <summary>
    ''' Reads all four cells before comparing, even when the first column already decides. Each read
    ''' is independent, so an error on one cell blanks only that cell.
    ''' </summary>
    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare

        On Error Resume Next
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' links sortieren
        Dim StrLeftCol1 As String = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        Dim StrRightCol1 As String = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)

        Dim StrLeftCol2 As String = CStr(DateiInfoLinks.Cells(SortStolbec2).Value)
        Dim StrRightCol2 As String = CStr(DateiInfoRechts.Cells(SortStolbec2).Value)

        If (String.IsNullOrEmpty(StrLeftCol1)) Or (StrLeftCol1 Is Nothing) Then StrLeftCol1 = ""
        If (String.IsNullOrEmpty(StrRightCol1)) Or (StrRightCol1 Is Nothing) Then StrRightCol1 = ""

        If (String.IsNullOrEmpty(StrLeftCol2)) Or (StrLeftCol2 Is Nothing) Then StrLeftCol2 = ""
        If (String.IsNullOrEmpty(StrRightCol2)) Or (StrRightCol2 Is Nothing) Then StrRightCol2 = ""

        ' Example: rows ("K", "2") and ("K", "10") tie on column one, so Razn falls through to
        ' column two and ends negative. Rows ("A", "9") and ("K", "1") are decided by column one
        ' alone.
        Dim Razn As Int32 = NativeMethods.StrCmpLogicalW(StrLeftCol1, StrRightCol1)
        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol2, StrRightCol2)

        Dim RetVal As Int32 = Razn

        ' A zero here means every compared column matched; the relative order of such rows is then
        ' left to the sort that calls this comparer.
        Return RetVal * SortOrderModifier

    End Function
End Class

''' <summary>
''' Two-column text comparer with a separate direction for each key, for orders such as column one
''' ascending and column two descending. The factor that applies depends on which column decided the
''' pair.
''' </summary>
Public Class GridRowComparer2SortOtdelnoAsString

    Implements System.Collections.IComparer

    Public SortStolbec1 As Int32
    Public SortStolbec2 As Int32

    ''' <summary>
    ''' Both factors default to 1, meaning ascending.
    ''' </summary>
    Public Order1 As Int32 = 1
    Public Order2 As Int32 = 1

    ''' <summary>
    ''' The arguments are both directions first, then both column indices. The other constructors in
    ''' the file take a single direction before the columns.
    ''' </summary>
    Public Sub New(ByVal SortNaprav1 As Int32, ByVal SortNaprav2 As Int32,
            ByVal SortCol1 As Int32, ByVal SortCol2 As Int32)
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        Order1 = SortNaprav1
        Order2 = SortNaprav2
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2

    End Sub

    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare
        On Error Resume Next
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' links sortieren
        Dim StrLeftCol1 As String = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        Dim StrRightCol1 As String = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)

        Dim StrLeftCol2 As String = CStr(DateiInfoLinks.Cells(SortStolbec2).Value)
        Dim StrRightCol2 As String = CStr(DateiInfoRechts.Cells(SortStolbec2).Value)

        If (String.IsNullOrEmpty(StrLeftCol1)) Or (StrLeftCol1 Is Nothing) Then StrLeftCol1 = ""
        If (String.IsNullOrEmpty(StrRightCol1)) Or (StrRightCol1 Is Nothing) Then StrRightCol1 = ""

        If (String.IsNullOrEmpty(StrLeftCol2)) Or (StrLeftCol2 Is Nothing) Then StrLeftCol2 = ""
        If (String.IsNullOrEmpty(StrRightCol2)) Or (StrRightCol2 Is Nothing) Then StrRightCol2 = ""

        Dim Razn As Int32 = NativeMethods.StrCmpLogicalW(StrLeftCol1, StrRightCol1)

        ' Branching on Razn keeps the two factors apart: Order2 is used only for a tie on column
        ' one, and Order1 only when column one differs.
        If Razn = 0 Then
            Razn = NativeMethods.StrCmpLogicalW(StrLeftCol2, StrRightCol2)
            ' Example: Order1 is 1, Order2 is -1, and the rows are ("K", "2") and ("K", "10").
            ' Column one ties, the logical comparison of "2" and "10" gives a negative value, and
            ' multiplying by -1 makes it positive, so the "10" row comes first.
            Return Razn * Order2
        Else
            ' On this path the column-two values do not affect the result, so rows that differ in
            ' column one ignore Order2 entirely.
            Return Razn * Order1
        End If

    End Function
End Class


''' <summary>
''' Two-column numeric comparer. Both keys are converted with API.CDbl_Text and compared with
''' CompareTo, the second only on a tie, with one direction factor for both.
''' </summary>
Public Class GridRowComparer2AsDouble
    Implements System.Collections.IComparer

    Public SortStolbec1 As Int32
    Public SortStolbec2 As Int32
    Public SortOrderModifier As Int32 = 1

    Public Sub New(
            ByVal SortNaprav As Int32,
            ByVal SortCol1 As Int32,
            ByVal SortCol2 As Int32
          )
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2

    End Sub

    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare

        On Error Resume Next
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' links sortieren
        Dim StrLeftCol1 As String = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        Dim StrRightCol1 As String = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)

        Dim StrLeftCol2 As String = CStr(DateiInfoLinks.Cells(SortStolbec2).Value)
        Dim StrRightCol2 As String = CStr(DateiInfoRechts.Cells(SortStolbec2).Value)

        If (String.IsNullOrEmpty(StrLeftCol1)) Or (StrLeftCol1 Is Nothing) Then StrLeftCol1 = ""
        If (String.IsNullOrEmpty(StrRightCol1)) Or (StrRightCol1 Is Nothing) Then StrRightCol1 = ""

        If (String.IsNullOrEmpty(StrLeftCol2)) Or (StrLeftCol2 Is Nothing) Then StrLeftCol2 = ""
        If (String.IsNullOrEmpty(StrRightCol2)) Or (StrRightCol2 Is Nothing) Then StrRightCol2 = ""

        ' An error during the first conversion or comparison leaves Razn at 0, which the next line
        ' treats as a tie, so column two then decides.
        Dim Razn As Int32 = API.CDbl_Text(StrLeftCol1).CompareTo(API.CDbl_Text(StrRightCol1))
        If Razn = 0 Then Razn = API.CDbl_Text(StrLeftCol2).CompareTo(API.CDbl_Text(StrRightCol2))

        ' The factor multiplies whichever column decided, so ascending or descending applies to
        ' both keys alike.
        Return Razn * SortOrderModifier

    End Function
End Class

''' <summary>
''' Its Compare does the same steps as GridRowComparer2AsDouble: both keys are numeric through
''' API.CDbl_Text, the second is used only on a tie, and one direction factor is shared.
''' </summary>
Public Class GridRowComparer2YXXY

    Implements System.Collections.IComparer

    Public SortStolbec1 As Int32
    Public SortStolbec2 As Int32

    Public SortOrderModifier As Int32 = 1

    Public Sub New(
            ByVal SortNaprav As Int32,
            ByVal SortCol1 As Int32,
            ByVal SortCol2 As Int32
          )
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2

    End Sub

    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare

        On Error Resume Next
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' links sortieren
        Dim StrLeftCol1 As String = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        Dim StrRightCol1 As String = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)

        Dim StrLeftCol2 As String = CStr(DateiInfoLinks.Cells(SortStolbec2).Value)
        Dim StrRightCol2 As String = CStr(DateiInfoRechts.Cells(SortStolbec2).Value)

        If (String.IsNullOrEmpty(StrLeftCol1)) Or (StrLeftCol1 Is Nothing) Then StrLeftCol1 = ""
        If (String.IsNullOrEmpty(StrRightCol1)) Or (StrRightCol1 Is Nothing) Then StrRightCol1 = ""

        If (String.IsNullOrEmpty(StrLeftCol2)) Or (StrLeftCol2 Is Nothing) Then StrLeftCol2 = ""
        If (String.IsNullOrEmpty(StrRightCol2)) Or (StrRightCol2 Is Nothing) Then StrRightCol2 = ""

        ' Each CompareTo sees the values returned by API.CDbl_Text, not the original strings. Two
        ' different texts that convert to the same value therefore tie and pass the decision to
        ' the second column.
        Dim Razn As Int32 = API.CDbl_Text(StrLeftCol1).CompareTo(API.CDbl_Text(StrRightCol1))
        If Razn = 0 Then Razn = API.CDbl_Text(StrLeftCol2).CompareTo(API.CDbl_Text(StrRightCol2))

        Dim RetVal As Int32 = Razn

        Return RetVal * SortOrderModifier

    End Function
End Class

''' <summary>
''' Three-column text comparer that uses the logical string comparison for every key, with one
''' direction factor. Its Compare matches GridRowComparer3AsString line for line.
''' </summary>
Public Class GridRowComparer3
    Implements System.Collections.IComparer

    Public SortStolbec1 As Int32
    Public SortStolbec2 As Int32
    ''' <summary>
    ''' Third key, read for every comparison but used only when the first two columns tie.
    ''' </summary>
    Public SortStolbec3 As Int32
    Public SortOrderModifier As Int32 = 1

    Public Sub New(
            ByVal SortNaprav As Int32,
            ByVal SortCol1 As Int32,
            ByVal SortCol2 As Int32,
            ByVal SortCol3 As Int32
          )
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2
        SortStolbec3 = SortCol3

    End Sub

    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare

        On Error Resume Next
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' links sortieren
        Dim StrLeftCol1 As String = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        Dim StrRightCol1 As String = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)

        Dim StrLeftCol2 As String = CStr(DateiInfoLinks.Cells(SortStolbec2).Value)
        Dim StrRightCol2 As String = CStr(DateiInfoRechts.Cells(SortStolbec2).Value)

        Dim StrLeftCol3 As String = CStr(DateiInfoLinks.Cells(SortStolbec3).Value)
        Dim StrRightCol3 As String = CStr(DateiInfoRechts.Cells(SortStolbec3).Value)

        If (String.IsNullOrEmpty(StrLeftCol1)) Or (StrLeftCol1 Is Nothing) Then StrLeftCol1 = ""
        If (String.IsNullOrEmpty(StrRightCol1)) Or (StrRightCol1 Is Nothing) Then StrRightCol1 = ""

        If (String.IsNullOrEmpty(StrLeftCol2)) Or (StrLeftCol2 Is Nothing) Then StrLeftCol2 = ""
        If (String.IsNullOrEmpty(StrRightCol2)) Or (StrRightCol2 Is Nothing) Then StrRightCol2 = ""

        If (String.IsNullOrEmpty(StrLeftCol3)) Or (StrLeftCol3 Is Nothing) Then StrLeftCol3 = ""
        If (String.IsNullOrEmpty(StrRightCol3)) Or (StrRightCol3 Is Nothing) Then StrRightCol3 = ""

        ' The cascade stops at the first nonzero result; each following If compares the next
        ' column only while Razn is still 0.
        Dim Razn As Int32 = NativeMethods.StrCmpLogicalW(StrLeftCol1, StrRightCol1)

        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol2, StrRightCol2)
        ' Example: rows ("A", "1", "x") and ("A", "1", "y") tie twice, so column three decides and
        ' Razn is negative before scaling.
        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol3, StrRightCol3)

        Dim RetVal As Int32 = Razn

        Return RetVal * SortOrderModifier

    End Function
End Class

''' <summary>
''' Three-column text comparer that behaves the same as GridRowComparer3: logical string comparison
''' on each key in turn, with one shared direction factor.
''' </summary>
Public Class GridRowComparer3AsString
    Implements System.Collections.IComparer

    Public SortStolbec1 As Int32
    Public SortStolbec2 As Int32
    Public SortStolbec3 As Int32
    Public SortOrderModifier As Int32 = 1

    Public Sub New(
            ByVal SortNaprav As Int32,
            ByVal SortCol1 As Int32,
            ByVal SortCol2 As Int32,
            ByVal SortCol3 As Int32
          )
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2
        SortStolbec3 = SortCol3

    End Sub

    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare

        On Error Resume Next
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' links sortieren
        Dim StrLeftCol1 As String = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        Dim StrRightCol1 As String = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)

        Dim StrLeftCol2 As String = CStr(DateiInfoLinks.Cells(SortStolbec2).Value)
        Dim StrRightCol2 As String = CStr(DateiInfoRechts.Cells(SortStolbec2).Value)

        Dim StrLeftCol3 As String = CStr(DateiInfoLinks.Cells(SortStolbec3).Value)
        Dim StrRightCol3 As String = CStr(DateiInfoRechts.Cells(SortStolbec3).Value)

        If (String.IsNullOrEmpty(StrLeftCol1)) Or (StrLeftCol1 Is Nothing) Then StrLeftCol1 = ""
        If (String.IsNullOrEmpty(StrRightCol1)) Or (StrRightCol1 Is Nothing) Then StrRightCol1 = ""

        If (String.IsNullOrEmpty(StrLeftCol2)) Or (StrLeftCol2 Is Nothing) Then StrLeftCol2 = ""
        If (String.IsNullOrEmpty(StrRightCol2)) Or (StrRightCol2 Is Nothing) Then StrRightCol2 = ""

        If (String.IsNullOrEmpty(StrLeftCol3)) Or (StrLeftCol3 Is Nothing) Then StrLeftCol3 = ""
        If (String.IsNullOrEmpty(StrRightCol3)) Or (StrRightCol3 Is Nothing) Then StrRightCol3 = ""

        ' Because empty cells were mapped to "", two blank cells compare equal and pass the
        ' decision on to the next column.
        Dim Razn As Int32 = NativeMethods.StrCmpLogicalW(StrLeftCol1, StrRightCol1)

        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol2, StrRightCol2)
        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol3, StrRightCol3)

        Dim RetVal As Int32 = Razn

        Return RetVal * SortOrderModifier

    End Function
End Class


''' <summary>
''' Three-column numeric comparer. Each key is converted with API.CDbl_Text and compared with
''' CompareTo, in column order, and one direction factor scales the result.
''' </summary>
Public Class GridRowComparer3AsDouble
    Implements System.Collections.IComparer

    Public SortStolbec1 As Int32
    Public SortStolbec2 As Int32
    Public SortStolbec3 As Int32
    Public SortOrderModifier As Int32 = 1

    Public Sub New(
            ByVal SortNaprav As Int32,
            ByVal SortCol1 As Int32,
            ByVal SortCol2 As Int32,
            ByVal SortCol3 As Int32
          )
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2
        SortStolbec3 = SortCol3

    End Sub

    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare

        On Error Resume Next
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' links sortieren
        Dim StrLeftCol1 As String = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        Dim StrRightCol1 As String = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)

        Dim StrLeftCol2 As String = CStr(DateiInfoLinks.Cells(SortStolbec2).Value)
        Dim StrRightCol2 As String = CStr(DateiInfoRechts.Cells(SortStolbec2).Value)

        Dim StrLeftCol3 As String = CStr(DateiInfoLinks.Cells(SortStolbec3).Value)
        Dim StrRightCol3 As String = CStr(DateiInfoRechts.Cells(SortStolbec3).Value)

        If (String.IsNullOrEmpty(StrLeftCol1)) Or (StrLeftCol1 Is Nothing) Then StrLeftCol1 = ""
        If (String.IsNullOrEmpty(StrRightCol1)) Or (StrRightCol1 Is Nothing) Then StrRightCol1 = ""

        If (String.IsNullOrEmpty(StrLeftCol2)) Or (StrLeftCol2 Is Nothing) Then StrLeftCol2 = ""
        If (String.IsNullOrEmpty(StrRightCol2)) Or (StrRightCol2 Is Nothing) Then StrRightCol2 = ""

        If (String.IsNullOrEmpty(StrLeftCol3)) Or (StrLeftCol3 Is Nothing) Then StrLeftCol3 = ""
        If (String.IsNullOrEmpty(StrRightCol3)) Or (StrRightCol3 Is Nothing) Then StrRightCol3 = ""

        ' If this first conversion or comparison raises an error, Razn stays 0 and column two is
        ' tried, just as for a real tie.
        Dim Razn As Int32 = API.CDbl_Text(StrLeftCol1).CompareTo(API.CDbl_Text(StrRightCol1))

        If Razn = 0 Then Razn = API.CDbl_Text(StrLeftCol2).CompareTo(API.CDbl_Text(StrRightCol2))
        ' Reached only when the first two numeric keys are equal; the third key is the last
        ' tie-break before the rows count as equal.
        If Razn = 0 Then Razn = API.CDbl_Text(StrLeftCol3).CompareTo(API.CDbl_Text(StrRightCol3))

        Dim RetVal As Int32 = Razn

        Return RetVal * SortOrderModifier

    End Function
End Class

''' <summary>
''' Four-column text comparer. Each key in turn goes through the logical string comparison until one
''' differs, and the result is then scaled by one direction factor.
''' </summary>
Public Class GridRowComparer4

    Implements System.Collections.IComparer

    Public SortStolbec1 As Int32
    Public SortStolbec2 As Int32
    Public SortStolbec3 As Int32
    ''' <summary>
    ''' All four indices refer to the same row's Cells collection and may repeat; a repeated column
    ''' simply ties again and passes the decision on.
    ''' </summary>
    Public SortStolbec4 As Int32
    Public SortOrderModifier As Int32 = 1

    Public Sub New(
            ByVal SortNaprav As Int32,
            ByVal SortCol1 As Int32,
            ByVal SortCol2 As Int32,
            ByVal SortCol3 As Int32,
            ByVal SortCol4 As Int32
          )
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2
        SortStolbec3 = SortCol3
        SortStolbec4 = SortCol4

    End Sub

    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare

        On Error Resume Next
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' links sortieren
        Dim StrLeftCol1 As String = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        Dim StrRightCol1 As String = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)

        Dim StrLeftCol2 As String = CStr(DateiInfoLinks.Cells(SortStolbec2).Value)
        Dim StrRightCol2 As String = CStr(DateiInfoRechts.Cells(SortStolbec2).Value)

        Dim StrLeftCol3 As String = CStr(DateiInfoLinks.Cells(SortStolbec3).Value)
        Dim StrRightCol3 As String = CStr(DateiInfoRechts.Cells(SortStolbec3).Value)

        Dim StrLeftCol4 As String = CStr(DateiInfoLinks.Cells(SortStolbec4).Value)
        Dim StrRightCol4 As String = CStr(DateiInfoRechts.Cells(SortStolbec4).Value)

        If (String.IsNullOrEmpty(StrLeftCol1)) Or (StrLeftCol1 Is Nothing) Then StrLeftCol1 = ""
        If (String.IsNullOrEmpty(StrRightCol1)) Or (StrRightCol1 Is Nothing) Then StrRightCol1 = ""

        If (String.IsNullOrEmpty(StrLeftCol2)) Or (StrLeftCol2 Is Nothing) Then StrLeftCol2 = ""
        If (String.IsNullOrEmpty(StrRightCol2)) Or (StrRightCol2 Is Nothing) Then StrRightCol2 = ""

        If (String.IsNullOrEmpty(StrLeftCol3)) Or (StrLeftCol3 Is Nothing) Then StrLeftCol3 = ""
        If (String.IsNullOrEmpty(StrRightCol3)) Or (StrRightCol3 Is Nothing) Then StrRightCol3 = ""

        If (String.IsNullOrEmpty(StrLeftCol4)) Or (StrLeftCol4 Is Nothing) Then StrLeftCol4 = ""
        If (String.IsNullOrEmpty(StrRightCol4)) Or (StrRightCol4 Is Nothing) Then StrRightCol4 = ""

        ' Eight cells are read on every call, however early the result is known. The work per
        ' comparison therefore grows with the number of columns configured, not with how many are
        ' needed.
        Dim Razn As Int32 = NativeMethods.StrCmpLogicalW(StrLeftCol1, StrRightCol1)

        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol2, StrRightCol2)
        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol3, StrRightCol3)

        ' Fourth and last key. If it ties too, Razn stays 0 and the rows count as equal.
        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol4, StrRightCol4)

        Dim RetVal As Int32 = Razn

        Return RetVal * SortOrderModifier

    End Function
End Class

''' <summary>
''' Four-column comparer that mixes comparison kinds. Columns one and two use the logical string
''' comparison, while columns three and four are converted with API.CDbl_Text and compared with
''' CompareTo. One direction factor covers all four.
''' </summary>
Public Class GridRowComparer4YXXY

    Implements System.Collections.IComparer

    Public SortStolbec1 As Int32
    Public SortStolbec2 As Int32
    Public SortStolbec3 As Int32
    Public SortStolbec4 As Int32
    Public SortOrderModifier As Int32 = 1

    Public Sub New(
            ByVal SortNaprav As Int32,
            ByVal SortCol1 As Int32,
            ByVal SortCol2 As Int32,
            ByVal SortCol3 As Int32,
            ByVal SortCol4 As Int32
          )
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2
        SortStolbec3 = SortCol3
        SortStolbec4 = SortCol4

    End Sub

    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare

        On Error Resume Next
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' links sortieren
        Dim StrLeftCol1 As String = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        Dim StrRightCol1 As String = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)

        Dim StrLeftCol2 As String = CStr(DateiInfoLinks.Cells(SortStolbec2).Value)
        Dim StrRightCol2 As String = CStr(DateiInfoRechts.Cells(SortStolbec2).Value)

        Dim StrLeftCol3 As String = CStr(DateiInfoLinks.Cells(SortStolbec3).Value)
        Dim StrRightCol3 As String = CStr(DateiInfoRechts.Cells(SortStolbec3).Value)

        Dim StrLeftCol4 As String = CStr(DateiInfoLinks.Cells(SortStolbec4).Value)
        Dim StrRightCol4 As String = CStr(DateiInfoRechts.Cells(SortStolbec4).Value)

        If (String.IsNullOrEmpty(StrLeftCol1)) Or (StrLeftCol1 Is Nothing) Then StrLeftCol1 = ""
        If (String.IsNullOrEmpty(StrRightCol1)) Or (StrRightCol1 Is Nothing) Then StrRightCol1 = ""

        If (String.IsNullOrEmpty(StrLeftCol2)) Or (StrLeftCol2 Is Nothing) Then StrLeftCol2 = ""
        If (String.IsNullOrEmpty(StrRightCol2)) Or (StrRightCol2 Is Nothing) Then StrRightCol2 = ""

        If (String.IsNullOrEmpty(StrLeftCol3)) Or (StrLeftCol3 Is Nothing) Then StrLeftCol3 = ""
        If (String.IsNullOrEmpty(StrRightCol3)) Or (StrRightCol3 Is Nothing) Then StrRightCol3 = ""

        If (String.IsNullOrEmpty(StrLeftCol4)) Or (StrLeftCol4 Is Nothing) Then StrLeftCol4 = ""
        If (String.IsNullOrEmpty(StrRightCol4)) Or (StrRightCol4 Is Nothing) Then StrRightCol4 = ""

        ' The two text keys come first, so a numeric key matters only among rows whose first two
        ' cells match under the logical comparison.
        Dim Razn As Int32 = NativeMethods.StrCmpLogicalW(StrLeftCol1, StrRightCol1)

        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol2, StrRightCol2)
        ' From here the keys are numeric. Two cells that API.CDbl_Text maps to the same value tie
        ' here even when their texts differ, and column four decides.
        If Razn = 0 Then Razn = API.CDbl_Text(StrLeftCol3).CompareTo(API.CDbl_Text(StrRightCol3))

        ' This is the last tie-break. An error in either numeric step is skipped while Razn is
        ' still 0, so the rows then compare equal.
        If Razn = 0 Then Razn = API.CDbl_Text(StrLeftCol4).CompareTo(API.CDbl_Text(StrRightCol4))

        Dim RetVal As Int32 = Razn

        Return RetVal * SortOrderModifier

    End Function
End Class

''' <summary>
''' Five-column text comparer, the widest in the file. Every key goes through the logical string
''' comparison in column order, stopping at the first difference, with one direction factor.
''' </summary>
Public Class GridRowComparer5
    Implements System.Collections.IComparer

    Public SortStolbec1 As Int32
    Public SortStolbec2 As Int32
    Public SortStolbec3 As Int32
    Public SortStolbec4 As Int32
    ''' <summary>
    ''' Fifth key, consulted only after four ties.
    ''' </summary>
    Public SortStolbec5 As Int32
    Public SortOrderModifier As Int32 = 1

    Public Sub New(
            ByVal SortNaprav As Int32,
            ByVal SortCol1 As Int32,
            ByVal SortCol2 As Int32,
            ByVal SortCol3 As Int32,
            ByVal SortCol4 As Int32,
            ByVal SortCol5 As Int32
          )
        On Error Resume Next
        ' Setzt das Sortierverhalten und die zu sortierenden Spalten

        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2
        SortStolbec3 = SortCol3
        SortStolbec4 = SortCol4
        SortStolbec5 = SortCol5

    End Sub

    Function Compare(ByVal x As Object,
                     ByVal y As Object) As Int32 _
     Implements System.Collections.IComparer.Compare

        On Error Resume Next
        If x Is Nothing Then
            Stop
        End If
        If y Is Nothing Then
            Stop
        End If

        Dim DateiInfoLinks As DataGridViewRow
        Dim DateiInfoRechts As DataGridViewRow

        DateiInfoLinks = CType(x, System.Windows.Forms.DataGridViewRow)
        DateiInfoRechts = CType(y, System.Windows.Forms.DataGridViewRow)

        ' links sortieren
        Dim StrLeftCol1 As String = CStr(DateiInfoLinks.Cells(SortStolbec1).Value)
        Dim StrRightCol1 As String = CStr(DateiInfoRechts.Cells(SortStolbec1).Value)

        Dim StrLeftCol2 As String = CStr(DateiInfoLinks.Cells(SortStolbec2).Value)
        Dim StrRightCol2 As String = CStr(DateiInfoRechts.Cells(SortStolbec2).Value)

        Dim StrLeftCol3 As String = CStr(DateiInfoLinks.Cells(SortStolbec3).Value)
        Dim StrRightCol3 As String = CStr(DateiInfoRechts.Cells(SortStolbec3).Value)

        Dim StrLeftCol4 As String = CStr(DateiInfoLinks.Cells(SortStolbec4).Value)
        Dim StrRightCol4 As String = CStr(DateiInfoRechts.Cells(SortStolbec4).Value)

        Dim StrLeftCol5 As String = CStr(DateiInfoLinks.Cells(SortStolbec5).Value)
        Dim StrRightCol5 As String = CStr(DateiInfoRechts.Cells(SortStolbec5).Value)

        If (String.IsNullOrEmpty(StrLeftCol1)) Or (StrLeftCol1 Is Nothing) Then StrLeftCol1 = ""
        If (String.IsNullOrEmpty(StrRightCol1)) Or (StrRightCol1 Is Nothing) Then StrRightCol1 = ""

        If (String.IsNullOrEmpty(StrLeftCol2)) Or (StrLeftCol2 Is Nothing) Then StrLeftCol2 = ""
        If (String.IsNullOrEmpty(StrRightCol2)) Or (StrRightCol2 Is Nothing) Then StrRightCol2 = ""

        If (String.IsNullOrEmpty(StrLeftCol3)) Or (StrLeftCol3 Is Nothing) Then StrLeftCol3 = ""
        If (String.IsNullOrEmpty(StrRightCol3)) Or (StrRightCol3 Is Nothing) Then StrRightCol3 = ""

        If (String.IsNullOrEmpty(StrLeftCol4)) Or (StrLeftCol4 Is Nothing) Then StrLeftCol4 = ""
        If (String.IsNullOrEmpty(StrRightCol4)) Or (StrRightCol4 Is Nothing) Then StrRightCol4 = ""

        If (String.IsNullOrEmpty(StrLeftCol5)) Or (StrLeftCol5 Is Nothing) Then StrLeftCol5 = ""
        If (String.IsNullOrEmpty(StrRightCol5)) Or (StrRightCol5 Is Nothing) Then StrRightCol5 = ""


        ' Example: two rows equal in columns one to four but holding "v2" and "v10" in column five
        ' reach the last step. The logical comparison treats 2 as less than 10, so the "v2" row
        ' sorts first in ascending order.
        Dim Razn As Int32 = NativeMethods.StrCmpLogicalW(StrLeftCol1, StrRightCol1)

        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol2, StrRightCol2)
        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol3, StrRightCol3)

        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol4, StrRightCol4)

        If Razn = 0 Then Razn = NativeMethods.StrCmpLogicalW(StrLeftCol5, StrRightCol5)

        Dim RetVal As Int32 = Razn

        ' With SortOrderModifier -1, every decided comparison flips sign, which reverses the whole
        ' five-key order at once rather than one key at a time.
        Return RetVal * SortOrderModifier

    End Function
End Class

End Namespace
