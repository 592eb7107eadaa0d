' Draws a progress bar from two stacked panels: a full-width background panel and a child bar
' panel whose width follows the value. Resizing caches Graphics objects for both panels and stores
' the background width. Draw uses them to size the bar and paint the same centered text on each
' panel, so the text looks continuous where the bar ends. All public setters route through Draw,
' which keeps the current value and text.
Imports System.Drawing.Drawing2D

Public Class ZProgressBar
    Inherits Panel
    ' Font, Color, Value
    Private ActivText As String = ""
    Private ActivValue As Integer = 0
    ''' <summary>
    ''' Kept at 1 or more by both the Maximum setter and Draw.
    ''' </summary>
    Private MeMaximum As Integer = 100

    ' Элементы для рисования
    Private WithEvents PolosaPanel As Panel
    Private WithEvents PodlojkaPanel As Panel
    Private GrPodlojka As Graphics
    Private GrPolosa As Graphics
    Private PodlojkaWidth As Integer
    Private PolosaWidth As Integer

    ' Текст
    Private TextColor As Brush = Brushes.Blue
    Private TextFont As New System.Drawing.Font(SystemFonts.DefaultFont.Name, 10, FontStyle.Regular)
    Private TextRect As New Rectangle
    Private TextFormat As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}

    Public Property Maximum() As Integer
        Get
            Return MeMaximum
        End Get
        Set(ByVal Value As Integer)
            If Value <= 0 Then Value = 1
            MeMaximum = Value
            Draw(ActivValue, ActivText)
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        Me.DoubleBuffered = False
        Me.Size = New Size(200, 22) ' меньшая высота приводит к некоректному отображению границы

        ' Элементы прогресса
        PodlojkaPanel = New Panel With {.Dock = DockStyle.Fill, .BackColor = SystemColors.Control, .BorderStyle = BorderStyle.FixedSingle}
        ' The bar starts one pixel up and to the left so its border overlaps the background
        ' panel's border.
        PolosaPanel = New Panel With {.BackColor = Color.Lime, .BorderStyle = BorderStyle.FixedSingle, .Location = New Point(-1, -1), .Size = New Size(0, Me.Height), .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Bottom}
        PodlojkaPanel.Controls.Add(PolosaPanel)
        Me.Controls.Add(PodlojkaPanel)

        ' Показать начальное значение
        NewValue(50)
    End Sub

    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
        If (PodlojkaPanel IsNot Nothing AndAlso PodlojkaPanel.Width <> 0) Then
            ' The bar is stretched to full size before its Graphics is created, then shrunk to
            ' zero; Draw restores its width from the stored value.
            PolosaPanel.Size = New Size(PodlojkaPanel.Width, PodlojkaPanel.Height)
            TextRect = New Rectangle(0, 0, PodlojkaPanel.Width, PodlojkaPanel.Height)

            If (GrPodlojka IsNot Nothing) Then GrPodlojka.Dispose()
            If (GrPolosa IsNot Nothing) Then GrPolosa.Dispose()
            GrPodlojka = PodlojkaPanel.CreateGraphics()
            GrPolosa = PolosaPanel.CreateGraphics()

            PolosaPanel.Size = New Size(0, PodlojkaPanel.Height)
            PodlojkaWidth = PodlojkaPanel.Width

            Draw(ActivValue, ActivText)
        End If
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
        MyBase.OnHandleCreated(e)
        If (PodlojkaPanel IsNot Nothing AndAlso PodlojkaPanel.Width > 0) Then
            ' Creates the Graphics objects once a handle exists, if the panels already have a
            ' width.
            OnResize(EventArgs.Empty)
        End If
    End Sub

    Public Sub NewValue(ByVal Value As Integer)
        On Error Resume Next
        ' Empty text makes Draw show the percentage.
        Draw(Value, "")
    End Sub

    Public Sub NewText(ByVal StrText As String)
        On Error Resume Next
        Draw(ActivValue, StrText)
    End Sub

    Public Sub NewValueText(ByVal Value As Integer, ByVal StrText As String)
        On Error Resume Next
        Draw(Value, StrText)
    End Sub

    Public Sub NewValuePlusOdin()
        On Error Resume Next
        Draw(ActivValue + 1, ActivText)
    End Sub

    Public Sub SetValue(ByVal Value As Integer)
        NewValue(Value)
    End Sub

    Public Function GetValue() As Integer
        GetValue = ActivValue
    End Function

    Public Sub Draw(ByVal Value As Integer, ByVal TextStr As String)
        On Error Resume Next
        If (PodlojkaPanel Is Nothing OrElse PodlojkaPanel.Width = 0) Then Exit Sub
        ' Until OnResize has run, calls return here without storing Value or text.
        If (GrPodlojka Is Nothing OrElse GrPolosa Is Nothing) Then Exit Sub
        ActivValue = Value
        ActivText = TextStr
        If (MeMaximum = 0) Then MeMaximum = 1
        ' Division is floating point and CInt rounds: value 3 of 7 on a 200-pixel panel gives
        ' 85.71, so an 86-pixel bar, and the text "43 %".
        PolosaWidth = CInt(Value * PodlojkaWidth / MeMaximum)
        PolosaPanel.Size = New Size(PolosaWidth, PodlojkaPanel.Height)
        If String.IsNullOrEmpty(TextStr) Then TextStr = CInt(Value * 100 / MeMaximum) & " %"
        ' Each Graphics is cleared to its panel's color before the text is redrawn, so old text
        ' does not remain.
        GrPodlojka.Clear(PodlojkaPanel.BackColor)
        GrPodlojka.DrawString(TextStr, TextFont, TextColor, TextRect, TextFormat)
        GrPolosa.Clear(PolosaPanel.BackColor)
        GrPolosa.DrawString(TextStr, TextFont, TextColor, TextRect, TextFormat)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (GrPodlojka IsNot Nothing) Then GrPodlojka.Dispose()
            If (GrPolosa IsNot Nothing) Then GrPolosa.Dispose()
            ' TextColor is a shared stock brush and is not disposed here.
            If (TextFont IsNot Nothing) Then TextFont.Dispose()
            If (TextFormat IsNot Nothing) Then TextFormat.Dispose()
            If (PolosaPanel IsNot Nothing) Then PolosaPanel.Dispose()
            If (PodlojkaPanel IsNot Nothing) Then PodlojkaPanel.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
