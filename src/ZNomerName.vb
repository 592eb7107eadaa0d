' Builds a name string for one row of a DataGridView from a pattern of dash-separated codes, using
' the settings held in this dialog's controls. GetName splits the pattern and maps each code to a
' table cell, a user text box, the running number or the current time. Some codes then get number
' formatting and their own prefix and suffix. The kept pieces are joined with a separator, and the
' whole string then goes through line-break removal, transliteration, a global prefix and suffix,
' and a find-and-replace. Column positions come from FormPrintModul, and the constructor must have
' filled the format combos before GetName reads them.
Imports System.IO

Public Class ZNomerName

    ''' <summary>
    ''' Stays False while InitializeComponent runs, so text the designer assigns to Text_DataTime
    ''' does not trigger the preview handler.
    ''' </summary>
    Private UserFormInitialize As Boolean = False
    Public Sub New()
        ' Because of On Error Resume Next, a failing step here is skipped and construction goes on
        ' with the next line.
        On Error Resume Next
        InitializeComponent()

        UserFormInitialize = True

        ZNomerNameLang.ApplyLanguage(Me, ModulLang.ActivLang)

        ' GetFormatString returns the value unchanged for "#". The other entries are zero-padded
        ' widths from 1 to 10 digits, so "000" turns 7 into "007".
        Dim MassStrFormat() As String = {"#", "0", "00", "000", "0000", "00000", "000000", "0000000", "00000000", "000000000", "0000000000"}
        For Each Combo_Format As ComboBox In {
        Combo_FormatList,
        Combo_FormatNaimenovanie,
        Combo_FormatShifr,
        Combo_FormatNomerStranica,
        Combo_FormatVsegoListov,
        Combo_FormatRevizia,
        Combo_FormatIzm
    }
            Call Combo_Format.Items.AddRange(MassStrFormat)
            ' Index 0 is "#", so by default every formatted field passes through unchanged.
            Combo_Format.SelectedIndex = 0
        Next
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
    End Sub

    Private Sub TolkoCifra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_StartNomer.KeyPress
        On Error Resume Next
        ' Only Text_StartNomer is wired to this key filter.
        Call torvolio.API.AutoTolkoCifra(e)
    End Sub

    Private Sub Text_DataTime_TextChanged(sender As Object, e As EventArgs) Handles Text_DataTime.TextChanged
        On Error Resume Next
        ' The flag keeps this handler from running before the constructor has set the flag.
        If UserFormInitialize = False Then Exit Sub
        Dim MyNow As DateTime = DateTime.Now
        ' "50 - " names the pattern code that GetName turns into the current date and time using
        ' this same format text.
        TXT_DataTime.Text = "50 - " & MyNow.ToString(Text_DataTime.Text)
    End Sub

    Private Sub Text_DataTime_Click(sender As Object, e As EventArgs) Handles Text_DataTime.Click
        On Error Resume Next
        Dim MyNow As DateTime = DateTime.Now
        ' A click refreshes the preview so it shows the current time.
        TXT_DataTime.Text = "50 - " & MyNow.ToString(Text_DataTime.Text)
    End Sub

    Private Sub Text_DataTime_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_DataTime.KeyPress
        On Error Resume Next
        Call torvolio.API.AutoTolkoDataTime(e)
    End Sub
    ''' <summary>
    ''' StrokaNomerName is the code pattern, for example "40-41-20". StrokaTablica is the grid row
    ''' and NomerPoPoradku is the running number. Razdelitel joins the pieces. When DrawingName and
    ''' LayoutName are non-empty, they replace the cell values for codes 10 and 11.
    ''' </summary>
    Public Function GetName(Tablica As DataGridView, StrokaNomerName As String, StrokaTablica As Integer, NomerPoPoradku As Integer,
                            Razdelitel As String, DeletePerenosStrok As Boolean,
                            DrawingName As String, LayoutName As String) As String
        On Error Resume Next
        Dim Result As String = ""
        Dim Element As String
        ' When checked, empty pieces still count, so their separators stay in the result; for
        ' example, "A", "" and "C" with "-" give "A--C".
        Dim Text_UchetPusto As Boolean = Check_UchetPusto.Checked
        ' With StringSplitOptions.None, an empty pattern gives one empty element. Codes must match
        ' exactly, so " 40" or an unknown code matches no case and leaves the piece empty.
        Dim mass() As String = StrokaNomerName.Split(New String() {"-"}, StringSplitOptions.None)
        If mass.Length = 0 Then
            Result = NomerPoPoradku
        Else
            For i = 0 To mass.Length - 1
                Element = ""
                With Tablica
                    Select Case mass(i)
                        Case "1"
                            ' If a cell value cannot be converted to String, On Error Resume Next
                            ' skips the assignment and Element stays empty.
                            Element = .Item(FormPrintModul.StolbecAtribut1, StrokaTablica).Value
                            If Check_NomerAtributTolkoCifra.Checked = True Then Element = OstavitTolkoCifri(Element)
                        Case "2"
                            Element = .Item(FormPrintModul.StolbecAtribut2, StrokaTablica).Value
                            If Check_NomerAtributTolkoCifra.Checked = True Then Element = OstavitTolkoCifri(Element)
                        Case "3"
                            Element = .Item(FormPrintModul.StolbecAtribut3, StrokaTablica).Value
                            If Check_NomerAtributTolkoCifra.Checked = True Then Element = OstavitTolkoCifri(Element)
                        Case "4"
                            Element = .Item(FormPrintModul.StolbecAtribut4, StrokaTablica).Value
                            If Check_NomerAtributTolkoCifra.Checked = True Then Element = OstavitTolkoCifri(Element)
                        Case "5"
                            Element = .Item(FormPrintModul.StolbecAtribut5, StrokaTablica).Value
                            If Check_NomerAtributTolkoCifra.Checked = True Then Element = OstavitTolkoCifri(Element)
                        Case "6"
                            Element = .Item(FormPrintModul.StolbecAtribut6, StrokaTablica).Value
                            If Check_NomerAtributTolkoCifra.Checked = True Then Element = OstavitTolkoCifri(Element)
                        Case "7"
                            Element = .Item(FormPrintModul.StolbecAtribut7, StrokaTablica).Value
                            If Check_NomerAtributTolkoCifra.Checked = True Then Element = OstavitTolkoCifri(Element)
                        Case "8"
                            Element = .Item(FormPrintModul.StolbecAtribut8, StrokaTablica).Value
                            If Check_NomerAtributTolkoCifra.Checked = True Then Element = OstavitTolkoCifri(Element)
                        Case "9"
                            Element = .Item(FormPrintModul.StolbecAtribut9, StrokaTablica).Value
                            If Check_NomerAtributTolkoCifra.Checked = True Then Element = OstavitTolkoCifri(Element)
                        Case "10"
                            ' Code 10 is the document's file name without extension. A non-empty
                            ' DrawingName takes its place.
                            Element = Path.GetFileNameWithoutExtension(.Item(FormPrintModul.StolbecNameDoc, StrokaTablica).Value)
                            If DrawingName <> "" Then Element = Path.GetFileNameWithoutExtension(DrawingName)
                            If Check_NameFileTolkoCifra.Checked = True Then Element = OstavitTolkoCifri(Element)
                        Case "11"
                            Element = .Item(FormPrintModul.StolbecNameVkladka, StrokaTablica).Value
                            If LayoutName <> "" Then Element = LayoutName
                            If Check_NameVkladkaTolkoCifra.Checked = True Then Element = OstavitTolkoCifri(Element)
                        Case "12"
                            Element = .Item(FormPrintModul.StolbecFormatLista, StrokaTablica).Value
                        Case "13"
                            Element = .Item(FormPrintModul.StolbecPechatNaListe, StrokaTablica).Value
                        Case "14"
                            Element = .Item(FormPrintModul.StolbecStilPechati, StrokaTablica).Value
                        Case "15"
                            Element = .Item(FormPrintModul.StolbecRamkaSloi, StrokaTablica).Value
                        Case "20"
                            ' The running number is converted to its decimal text.
                            Element = NomerPoPoradku
                        Case "30"
                            Element = Text_Polzovatel0.Text
                        Case "31"
                            Element = Text_Polzovatel1.Text
                        Case "32"
                            Element = Text_Polzovatel2.Text
                        Case "40"
                            ' An empty sheet number becomes "Titul " plus the running number only
                            ' when Check_TitulEsli40Pusto is checked. Otherwise it stays empty and
                            ' follows the empty-piece rule.
                            If .Item(FormPrintModul.StolbecNomerLista, StrokaTablica).Value = "" Then
                                If Check_TitulEsli40Pusto.Checked = True Then Element = "Titul " & NomerPoPoradku
                            Else
                                Element = .Item(FormPrintModul.StolbecNomerLista, StrokaTablica).Value
                                Element = GetFormatString(Element, Combo_FormatList.Text)
                            End If
                            ' Prefix and suffix are added only to non-empty values, so a missing
                            ' field does not leave its prefix and suffix standing alone.
                            If Element <> "" Then '#87
                                Element = Text_PrefList.Text & Element
                                Element = Element & Text_SuffList.Text
                            End If
                        Case "41"
                            Element = .Item(FormPrintModul.StolbecNaimenovanie, StrokaTablica).Value
                            Element = GetFormatString(Element, Combo_FormatNaimenovanie.Text)
                            If Element <> "" Then '#87
                                Element = Text_PrefNaimenovanie.Text & Element
                                Element = Element & Text_SuffNaimenovanie.Text
                            End If
                        Case "42"
                            Element = .Item(FormPrintModul.StolbecShifr, StrokaTablica).Value
                            Element = GetFormatString(Element, Combo_FormatShifr.Text)
                            If Element <> "" Then '#87
                                Element = Text_PrefShifr.Text & Element
                                Element = Element & Text_SuffShifr.Text
                            End If
                        Case "43"
                            Element = .Item(FormPrintModul.StolbecNomerStranici, StrokaTablica).Value
                            Element = GetFormatString(Element, Combo_FormatNomerStranica.Text)
                            If Element <> "" Then '#87
                                Element = Text_PrefNomerStranica.Text & Element
                                Element = Element & Text_SuffNomerStranica.Text
                            End If
                        Case "44"
                            Element = .Item(FormPrintModul.StolbecVsegoListov, StrokaTablica).Value
                            Element = GetFormatString(Element, Combo_FormatVsegoListov.Text)
                            If Element <> "" Then '#87
                                Element = Text_PrefVsegoListov.Text & Element
                                Element = Element & Text_SuffVsegoListov.Text
                            End If
                        Case "45"
                            Element = .Item(FormPrintModul.StolbecRevizia, StrokaTablica).Value
                            Element = GetFormatString(Element, Combo_FormatRevizia.Text)
                            If Element <> "" Then '#87
                                Element = Text_PrefRevizia.Text & Element
                                Element = Element & Text_SuffRevizia.Text
                            End If
                        Case "46"
                            Element = .Item(FormPrintModul.StolbecIzm, StrokaTablica).Value
                            Element = GetFormatString(Element, Combo_FormatIzm.Text)
                            If Element <> "" Then '#87
                                Element = Text_PrefIzm.Text & Element
                                Element = Element & Text_SuffIzm.Text
                            End If
                        Case "50"
                            Dim MyNow As DateTime = DateTime.Now
                            Element = MyNow.ToString(Text_DataTime.Text)

                    End Select
                End With
                ' Without UchetPusto, empty pieces are dropped entirely and add no separator.
                If Text_UchetPusto = False And Element = "" Then Continue For

                ' The separator goes before every kept element except the first.
                If i > 0 AndAlso (Text_UchetPusto OrElse Result <> "") Then Element = Razdelitel & Element
                ' Trace with separator ";" and pieces "", "B", "C": with UchetPusto off, "B" comes
                ' at i=1 while Result is still empty, so it gets no separator and the result is
                ' "B;C". With it on, the result is ";B;C".
                Result = Result & Element
            Next
        End If
        ' CRLF is replaced before lone LF, so a Windows line break becomes one space rather than
        ' two.
        If DeletePerenosStrok = True Then Result = Result.Replace(ModulAPIPublic.vbCrLfChr, " ").Replace(ModulAPIPublic.vbLfChr10, " ")
        If Check_Translit.Checked = True Then
            ' Combo_Translit index 0 and index 1 pick between the two torvolio transliteration
            ' routines. Any other index leaves the text as it is.
            If Combo_Translit.SelectedIndex = 0 Then Result = torvolio.TranslitStr.TranslitGOST52535(Result)
            If Combo_Translit.SelectedIndex = 1 Then Result = torvolio.TranslitStr.TranslitZakaz1(Result)
            ' After the second scheme only, every "_dwg" in the result is turned into ".dwg".
            If Combo_Translit.SelectedIndex = 1 Then Result = Result.Replace("_dwg", ".dwg")
        End If
        ' The global prefix and suffix are added after transliteration, so they are never
        ' transliterated. They come before the replace step, so that step can still change them.
        If Check_Prefiks.Checked = True Then Result = Text_Prefiks.Text & Result
        If Check_Suffiks.Checked = True Then Result = Result & Text_Suffiks.Text

        ' The replace step runs last over the whole string. It is skipped for empty search text,
        ' because String.Replace rejects an empty search value.
        If Text_ZamenitShto.Text <> "" Then Result = Result.Replace(Text_ZamenitShto.Text, Text_ZamenitNa.Text)

        Return Result
    End Function
    ''' <summary>
    ''' Text is replaced by ExtractNumberFromText(..., 0) only when IsSodergitNumber finds a number
    ''' in it. Otherwise the original text is returned unchanged.
    ''' </summary>
    Private Function OstavitTolkoCifri(Str As String) As String
        On Error Resume Next
        If torvolio.API.IsSodergitNumber(Str) Then Str = torvolio.API.ExtractNumberFromText(Str, 0)
        Return Str
    End Function
    ''' <summary>
    ''' The value is converted with torvolio.API.CDbl_Text and formatted with the combo's zero
    ''' pattern. For example, "12" with "0000" gives "0012".
    ''' </summary>
    Private Function GetFormatString(Str As String, StrFormat As String) As String
        On Error Resume Next
        If StrFormat = "#" Then Return Str
        ' A value containing a dot keeps at most one decimal digit through the ".#" suffix. For
        ' example, "7.5" with "000" gives "007.5" before CStr_TolkoTochka is applied.
        If Str.Contains(".") Then
            Str = torvolio.API.CStr_TolkoTochka(String.Format("{0:" & StrFormat & ".#}", torvolio.API.CDbl_Text(Str)))
        Else
            Str = String.Format("{0:" & StrFormat & "}", torvolio.API.CDbl_Text(Str))
        End If
        Return Str
    End Function

End Class
