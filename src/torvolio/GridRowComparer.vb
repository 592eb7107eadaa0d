' Compares two DataGridViewRow objects by a chain of cell values so rows can be sorted as an
' IComparer. Each class reads the cells at the column indexes given to its constructor and
' compares key 1 first, moving to the next key only while every earlier key ties.
' GridRowComparer5YXXY compares its first three keys as text and its last two as numbers from
' API.CDbl_Text. GridRowComparer6 compares all six keys as text. Both multiply the final result by
' SortOrderModifier to set the direction.
Imports System.Collections
Imports System.Windows.Forms

Namespace torvolio
''' <summary>
''' Five-key comparer: keys 1 to 3 use StrCmpLogicalW, and keys 4 and 5 compare Double values
''' produced by API.CDbl_Text.
''' </summary>
Public Class GridRowComparer5YXXY
    Implements IComparer

    ''' <summary>
    ''' Cell indexes into DataGridViewRow.Cells, in priority order. They are public, so a caller can
    ''' change the keys after construction without building a new comparer.
    ''' </summary>
    Public SortStolbec1 As Integer
    Public SortStolbec2 As Integer
    Public SortStolbec3 As Integer
    Public SortStolbec4 As Integer
    Public SortStolbec5 As Integer
    ''' <summary>
    ''' SortNaprav becomes SortOrderModifier. The field initializer runs before this body, so the
    ''' value passed here replaces the default of 1.
    ''' </summary>
    Public Sub New(SortNaprav As Integer, SortCol1 As Integer, SortCol2 As Integer, SortCol3 As Integer, SortCol4 As Integer,
                   SortCol5 As Integer)
        ' With Resume Next, a failing statement is skipped and the next one runs, so Compare
        ' returns a value instead of throwing.
        On Error Resume Next
        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2
        SortStolbec3 = SortCol3
        SortStolbec4 = SortCol4
        SortStolbec5 = SortCol5
    End Sub

    ''' <summary>
    ''' Multiplier applied to the final result: 1 keeps ascending order and -1 reverses it. Other
    ''' values scale the result but keep its sign unless the value is 0, which makes every pair
    ''' compare equal.
    ''' </summary>
    Public _
        SortOrderModifier As _
        Integer = 1

    Public Function Compare(x As Object,
                            y As Object) _
        As Integer _
        Implements _
        IComparer.Compare
        On Error Resume Next
        If (x Is Nothing) Then Stop
        If (y Is Nothing) Then Stop
        ' A bad cast or an out-of-range column index raises an error that Resume Next skips. The
        ' affected string then stays Nothing and is turned into "" below.
        Dim DataGridViewRow1 As DataGridViewRow = CType(x, DataGridViewRow)
        Dim DataGridViewRow2 As DataGridViewRow = CType(y, DataGridViewRow)
        ' Each key is read from both rows before any comparison is made, so every cell is read
        ' even when key 1 alone decides the order.
        Dim dtext1 As String = CType(DataGridViewRow1.Cells(SortStolbec1).Value, String)
        Dim dtext01 As String = CType(DataGridViewRow2.Cells(SortStolbec1).Value, String)
        Dim dtext2 As String = CType(DataGridViewRow1.Cells(SortStolbec2).Value, String)
        Dim dtext02 As String = CType(DataGridViewRow2.Cells(SortStolbec2).Value, String)
        Dim dtext3 As String = CType(DataGridViewRow1.Cells(SortStolbec3).Value, String)
        Dim dtext03 As String = CType(DataGridViewRow2.Cells(SortStolbec3).Value, String)
        Dim dtext4 As String = CType(DataGridViewRow1.Cells(SortStolbec4).Value, String)
        Dim dtext04 As String = CType(DataGridViewRow2.Cells(SortStolbec4).Value, String)
        Dim dtext5 As String = CType(DataGridViewRow1.Cells(SortStolbec5).Value, String)
        Dim dtext05 As String = CType(DataGridViewRow2.Cells(SortStolbec5).Value, String)
        ' Nothing becomes "", so the comparisons below always receive a non-null string. Empty
        ' text compares as equal to another empty cell.
        If String.IsNullOrEmpty(dtext1) Or dtext1 Is Nothing Then
            dtext1 = ""
        End If
        If String.IsNullOrEmpty(dtext01) Or dtext01 Is Nothing Then
            dtext01 = ""
        End If
        If String.IsNullOrEmpty(dtext2) Or dtext2 Is Nothing Then
            dtext2 = ""
        End If
        If String.IsNullOrEmpty(dtext02) Or dtext02 Is Nothing Then
            dtext02 = ""
        End If
        If String.IsNullOrEmpty(dtext3) Or dtext3 Is Nothing Then
            dtext3 = ""
        End If
        If String.IsNullOrEmpty(dtext03) Or dtext03 Is Nothing Then
            dtext03 = ""
        End If
        If String.IsNullOrEmpty(dtext4) Or dtext4 Is Nothing Then
            dtext4 = ""
        End If
        If String.IsNullOrEmpty(dtext04) Or dtext04 Is Nothing Then
            dtext04 = ""
        End If
        If String.IsNullOrEmpty(dtext5) Or dtext5 Is Nothing Then
            dtext5 = ""
        End If
        If String.IsNullOrEmpty(dtext05) Or dtext05 Is Nothing Then
            dtext05 = ""
        End If
        ' StrCmpLogicalW compares runs of digits by their numeric value. For example, "Row 9"
        ' against "Row 10" is negative, so Row 9 sorts first, whereas an ordinal comparison would
        ' put "Row 10" first.
        Dim result1 As Integer = NativeMethods.StrCmpLogicalW(dtext1, dtext01)
        ' Tie-break chain: each later key is consulted only while result1 is still 0, so key 1
        ' outranks all the others.
        If result1 = 0 Then
            result1 = NativeMethods.StrCmpLogicalW(dtext2, dtext02)
        End If
        If result1 = 0 Then
            result1 = NativeMethods.StrCmpLogicalW(dtext3, dtext03)
        End If
        If result1 = 0 Then
            ' Keys 4 and 5 compare the Double values that API.CDbl_Text returns, using
            ' Double.CompareTo, so their order is numeric rather than textual.
            result1 = (API.CDbl_Text(dtext4)).CompareTo(API.CDbl_Text(dtext04))
        End If
        If result1 = 0 Then
            result1 = (API.CDbl_Text(dtext5)).CompareTo(API.CDbl_Text(dtext05))
        End If
        ' Example: the text keys tie and key 4 gives 3.5 against 12, so result1 is -1. With a
        ' SortOrderModifier of -1 the method returns 1, and row x sorts after row y.
        Return result1 * SortOrderModifier
    End Function
End Class
''' <summary>
''' Six-key comparer that compares every key as text with StrCmpLogicalW, and has no numeric keys.
''' </summary>
Public Class GridRowComparer6
    Implements IComparer

    Public SortStolbec1 As Integer
    Public SortStolbec2 As Integer
    Public SortStolbec3 As Integer
    Public SortStolbec4 As Integer
    Public SortStolbec5 As Integer
    Public SortStolbec6 As Integer
    ''' <summary>
    ''' The arguments are stored the same way as in GridRowComparer5YXXY, with a sixth column index
    ''' added.
    ''' </summary>
    Public Sub New(SortNaprav As Integer, SortCol1 As Integer, SortCol2 As Integer, SortCol3 As Integer, SortCol4 As Integer,
                   SortCol5 As Integer,
                   SortCol6 As Integer)
        On Error Resume Next
        SortOrderModifier = SortNaprav
        SortStolbec1 = SortCol1
        SortStolbec2 = SortCol2
        SortStolbec3 = SortCol3
        SortStolbec4 = SortCol4
        SortStolbec5 = SortCol5
        SortStolbec6 = SortCol6
    End Sub

    Public _
        SortOrderModifier As _
        Integer = 1

    Public Function Compare(x As Object,
                            y As Object) _
        As Integer _
        Implements _
        IComparer.Compare
        On Error Resume Next
        If (x Is Nothing) Then Stop
        If (y Is Nothing) Then Stop
        Dim DataGridViewRow1 As DataGridViewRow = CType(x, DataGridViewRow)
        Dim DataGridViewRow2 As DataGridViewRow = CType(y, DataGridViewRow)
        Dim dtext1 As String = CType(DataGridViewRow1.Cells(SortStolbec1).Value, String)
        Dim dtext01 As String = CType(DataGridViewRow2.Cells(SortStolbec1).Value, String)
        Dim dtext2 As String = CType(DataGridViewRow1.Cells(SortStolbec2).Value, String)
        Dim dtext02 As String = CType(DataGridViewRow2.Cells(SortStolbec2).Value, String)
        Dim dtext3 As String = CType(DataGridViewRow1.Cells(SortStolbec3).Value, String)
        Dim dtext03 As String = CType(DataGridViewRow2.Cells(SortStolbec3).Value, String)
        Dim dtext4 As String = CType(DataGridViewRow1.Cells(SortStolbec4).Value, String)
        Dim dtext04 As String = CType(DataGridViewRow2.Cells(SortStolbec4).Value, String)
        Dim dtext5 As String = CType(DataGridViewRow1.Cells(SortStolbec5).Value, String)
        Dim dtext05 As String = CType(DataGridViewRow2.Cells(SortStolbec5).Value, String)
        Dim dtext6 As String = CType(DataGridViewRow1.Cells(SortStolbec6).Value, String)
        Dim dtext06 As String = CType(DataGridViewRow2.Cells(SortStolbec6).Value, String)
        If String.IsNullOrEmpty(dtext1) Or dtext1 Is Nothing Then
            dtext1 = ""
        End If
        If String.IsNullOrEmpty(dtext01) Or dtext01 Is Nothing Then
            dtext01 = ""
        End If
        If String.IsNullOrEmpty(dtext2) Or dtext2 Is Nothing Then
            dtext2 = ""
        End If
        If String.IsNullOrEmpty(dtext02) Or dtext02 Is Nothing Then
            dtext02 = ""
        End If
        If String.IsNullOrEmpty(dtext3) Or dtext3 Is Nothing Then
            dtext3 = ""
        End If
        If String.IsNullOrEmpty(dtext03) Or dtext03 Is Nothing Then
            dtext03 = ""
        End If
        If String.IsNullOrEmpty(dtext4) Or dtext4 Is Nothing Then
            dtext4 = ""
        End If
        If String.IsNullOrEmpty(dtext04) Or dtext04 Is Nothing Then
            dtext04 = ""
        End If
        If String.IsNullOrEmpty(dtext5) Or dtext5 Is Nothing Then
            dtext5 = ""
        End If
        If String.IsNullOrEmpty(dtext05) Or dtext05 Is Nothing Then
            dtext05 = ""
        End If
        If String.IsNullOrEmpty(dtext6) Or dtext5 Is Nothing Then
            dtext6 = ""
        End If
        If String.IsNullOrEmpty(dtext06) Or dtext05 Is Nothing Then
            dtext06 = ""
        End If
        ' Each key from 1 to 6 applies only when every earlier key returned 0. Numeric-looking
        ' cells still order naturally, for example "9" before "10".
        Dim result1 As Integer = NativeMethods.StrCmpLogicalW(dtext1, dtext01)
        If result1 = 0 Then
            result1 = NativeMethods.StrCmpLogicalW(dtext2, dtext02)
        End If
        If result1 = 0 Then
            result1 = NativeMethods.StrCmpLogicalW(dtext3, dtext03)
        End If
        If result1 = 0 Then
            result1 = NativeMethods.StrCmpLogicalW(dtext4, dtext04)
        End If
        If result1 = 0 Then
            result1 = NativeMethods.StrCmpLogicalW(dtext5, dtext05)
        End If
        If result1 = 0 Then
            result1 = NativeMethods.StrCmpLogicalW(dtext6, dtext06)
        End If
        ' The sign of the last non-zero key result, scaled by SortOrderModifier, decides the
        ' order, and 0 means every key tied.
        Return result1 * SortOrderModifier
    End Function
End Class
End Namespace
