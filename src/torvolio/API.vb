' Shared WinForms helpers that detect the user's decimal separator and process bitness, convert
' between text and numbers with that separator, filter KeyPress input, replace forbidden name
' characters, build free file names, format byte sizes and bring a form to the front.
' GetUstanovitRazdelitel should run before the separator-aware members, because it sets the shared
' flag RazdelitelTochZapiat that CDbl_Text, CStr_Text, IsTolkoNumber and the Zapitai key filters
' read. Until it runs, those members see whatever value the flag already holds. Most members use
' On Error Resume Next, so a failing statement is skipped and the function returns what was
' assigned so far instead of throwing.
Imports System.Globalization
Imports System.Windows.Forms
Imports System.IO
Imports System.Text.RegularExpressions
Imports DocumentFormat.OpenXml.Office2016.Drawing.ChartDrawing

Imports jalrorio.CAD.API
Imports jalrorio.CommandLine
Imports velritix

Namespace torvolio
''' <summary>
''' Every member shown is Public Shared and is called as API.Name without creating an instance.
''' </summary>
Public Class API

#Region "Algoritm"

    ''' <summary>
    ''' Sets RazdelitelTochZapiat to True for a comma separator and False for a point, and also
    ''' returns it, so callers can use either the result or the flag.
    ''' </summary>
    Public Shared Function GetUstanovitRazdelitel() As Boolean
        Try
            ' Passing useUserOverride True makes a separator the user customised in Windows
            ' regional settings count, not just the culture's default.
            Dim Razdelitel As String = New CultureInfo(CultureInfo.CurrentCulture.Name, True).NumberFormat.NumberDecimalSeparator
            If Razdelitel = "," Then
                RazdelitelTochZapiat = True
            ElseIf Razdelitel = "." Then
                RazdelitelTochZapiat = False
            Else
                ' Any other separator symbol makes this comparison False, so the point is the
                ' fallback.
                RazdelitelTochZapiat = Razdelitel = ","
            End If

            GetUstanovitRazdelitel = RazdelitelTochZapiat
        Catch ex As Exception
            ' The fallback formats 0.2 with the current culture and inspects the character after
            ' the zero. "0,2" gives a comma and sets True; "0.2" sets False.
            RazdelitelTochZapiat = CStr(0.2).Substring(1, 1) = ","
            GetUstanovitRazdelitel = RazdelitelTochZapiat
        End Try
    End Function

    ''' <summary>
    ''' Reports the bitness of the running process, not of the OS. IntPtr.Size is 4 in a 32-bit
    ''' process, and any other size counts as 64-bit.
    ''' </summary>
    Public Shared Function GetBit64() As Boolean
        On Error Resume Next

        If IntPtr.Size = 4 Then
            GetBit64 = False
        Else
            GetBit64 = True
        End If
    End Function

    ''' <summary>
    ''' Uses the same IntPtr.Size test as GetBit64 but returns a text label instead of a Boolean.
    ''' </summary>
    Public Shared Function GetBit3264() As String
        On Error Resume Next

        If IntPtr.Size = 4 Then
            GetBit3264 = "32bit"
        Else
            GetBit3264 = "64bit"
        End If
    End Function

    ''' <summary>
    ''' Преобразование строки в число
    ''' Заменяет разделитель Ttочку на принятый у пользователя разделитель
    ''' https://learn.microsoft.com/ru-ru/dotnet/visual-basic/language-reference/data-types/data-type-summary
    ''' </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CDbl_Text(ByVal Text As String) As Double
        On Error Resume Next

        ' Nothing, an empty string and a lone minus sign all yield 0 before any conversion is
        ' tried.
        If IsDBNull(Text) = True Then CDbl_Text = 0 : Exit Function
        If Text Is Nothing Then CDbl_Text = 0 : Exit Function
        If String.IsNullOrEmpty(Text) Then CDbl_Text = 0 : Exit Function
        If Text = "" Then CDbl_Text = 0 : Exit Function
        If Text = "-" Then CDbl_Text = 0 : Exit Function

        ' Every separator is rewritten to the one the flag expects, because the implicit
        ' String-to-Double assignment parses with the current culture. For example, with the flag
        ' True, "12.5" becomes "12,5" and then 12.5. If the conversion fails, the assignment is
        ' skipped and 0 is returned.
        If RazdelitelTochZapiat = True Then
            Text = Text.Replace(".", ",")
            CDbl_Text = Text
        Else
            Text = Text.Replace(",", ".")
            CDbl_Text = Text
        End If

    End Function

    ''' <summary>
    ''' Заменяет разделитель Ttочку на принятый у пользователя разделитель
    ''' </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CStr_Text(ByVal Text As String) As String
        On Error Resume Next

        If IsDBNull(Text) = True Then CStr_Text = "" : Exit Function
        If Text Is Nothing Then CStr_Text = "" : Exit Function
        If String.IsNullOrEmpty(Text) Then CStr_Text = "" : Exit Function

        ' Only swaps separators and never parses. For example, with the flag False, "2,75" becomes
        ' "2.75". Every occurrence is replaced, not just the first.
        If RazdelitelTochZapiat = True Then
            CStr_Text = Text.Replace(".", ",")
        Else
            CStr_Text = Text.Replace(",", ".")
        End If
    End Function

    ''' <summary>
    ''' Заменяет Razdelitel на Ttочку
    ''' </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CStr_TolkoTochka(ByVal Text As String) As String
        On Error Resume Next

        If IsDBNull(Text) = True Then CStr_TolkoTochka = "" : Exit Function
        If Text Is Nothing Then CStr_TolkoTochka = "" : Exit Function
        If String.IsNullOrEmpty(Text) Then CStr_TolkoTochka = "" : Exit Function

        ' Ignores the flag and turns every comma into a point, for example "1,5" into "1.5",
        ' giving invariant-style number text.
        CStr_TolkoTochka = Text.Replace(",", ".")
    End Function

    ''' <summary>
    ''' Сравнение между собой строки в обоих регистрах одиновых текста верхнего регистра
    ''' </summary>
    ''' <param name="Text1"></param>
    ''' <param name="Text2"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CStr_SravnitIgnoreCase(ByVal Text1 As String, ByVal Text2 As String) As Boolean
        On Error Resume Next

        ' Both sides are uppercased with the current culture. The ?. operator keeps Nothing as
        ' Nothing, so two Nothing arguments compare equal, while Nothing against "" compares
        ' unequal.
        If String.Equals(Text1?.ToUpper, Text2?.ToUpper) Then
            CStr_SravnitIgnoreCase = True
        Else
            CStr_SravnitIgnoreCase = False
        End If
    End Function

    ''' <summary>
    ''' Если строка = nothing или empty или Is Nothing = True то вернет пусто
    ''' </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CStr_IsNothingNullEmptyToStr(ByVal Text As Object) As String
        On Error Resume Next

        ' DBNull and Nothing both become "". Any other value is converted to String by implicit VB
        ' conversion, so the number 5 returns "5".
        If IsDBNull(Text) = True Then CStr_IsNothingNullEmptyToStr = "" : Exit Function
        If Text Is Nothing Then CStr_IsNothingNullEmptyToStr = "" : Exit Function
        If String.IsNullOrEmpty(Text) Then CStr_IsNothingNullEmptyToStr = "" : Exit Function
        CStr_IsNothingNullEmptyToStr = Text
    End Function

    ''' <summary>
    ''' Если строка = nothing или empty или Is Nothing = True то вернет 0
    ''' </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CStr_IsNothingNullEmptyTo0(ByVal Text As Object) As Object
        On Error Resume Next

        ' Unlike CStr_IsNothingNullEmptyToStr, a non-empty value is returned as the original
        ' object without conversion. The empty cases return an Integer 0 boxed as Object.
        If IsDBNull(Text) = True Then CStr_IsNothingNullEmptyTo0 = 0 : Exit Function
        If Text Is Nothing Then CStr_IsNothingNullEmptyTo0 = 0 : Exit Function
        If String.IsNullOrEmpty(Text) Then CStr_IsNothingNullEmptyTo0 = 0 : Exit Function
        CStr_IsNothingNullEmptyTo0 = Text
    End Function

    ''' <summary>
    '''  поставить на события KeyPress
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub AutoTolkoCifra(ByRef e As System.Windows.Forms.KeyPressEventArgs)
        ' The KeyPress filter accepts digits only. A rejected key is turned into character 0 and
        ' marked Handled, so the text box ignores it.
        On Error Resume Next

        Dim chars As Integer = Convert.ToInt32(e.KeyChar)
        Select Case chars
            ' Codes 48 to 57 are the characters '0' to '9', 8 is Backspace and 13 is Enter. These
            ' cases fall through with the key unchanged.
            Case 8, 13, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57
            Case Else
                chars = 0
        End Select
        ' The key is written back in every case. A rejected key is both replaced with character 0
        ' and marked Handled so it never reaches the text.
        e.KeyChar = Convert.ToChar(chars)
        If chars = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    '''  поставить на события KeyPress
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub AutoTolkoCifraOdinTochka(sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs)
        ' Allows digits and a single decimal point. Both comma and point keys are stored as a
        ' point.
        On Error Resume Next

        Dim chars As Integer = Convert.ToInt32(e.KeyChar)
        Select Case chars
            Case 44, 46
                chars = 46
                ' sender is late-bound, so it must expose a Text property, such as a TextBox. A
                ' point already present anywhere in that text blocks another one.
                If sender.Text.Contains(Convert.ToChar(chars)) = True Then
                    chars = 0
                End If
            Case 8, 13, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57

            Case Else
                chars = 0
        End Select
        e.KeyChar = Convert.ToChar(chars)
        If chars = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' поставить на события KeyPress.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub AutoTolkoCifraOdinZapitai(sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs)
        ' Like AutoTolkoCifraOdinTochka, but the separator follows RazdelitelTochZapiat. For
        ' example, with the flag True and the text "12", pressing '.' inserts ',' and gives "12,".
        ' A second separator of that kind is then refused.
        On Error Resume Next

        Dim chars As Integer = Convert.ToInt32(e.KeyChar)
        Select Case chars
            Case 44, 46
                ' The mapping must happen before the Contains check, so that the check looks for
                ' the separator that will actually be inserted.
                If RazdelitelTochZapiat = True And chars = 46 Then chars = 44
                If RazdelitelTochZapiat = False And chars = 44 Then chars = 46

                If sender.Text.Contains(Convert.ToChar(chars)) = True Then
                    chars = 0
                End If

            Case 8, 13, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57

            Case Else
                chars = 0
        End Select
        e.KeyChar = Convert.ToChar(chars)
        If chars = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    '''  поставить на события KeyPress
    ''' </summary>
    ''' <param name="sender">.Text</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub AutoTolkoCifraOdinTire(sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs)
        ' Allows digits and one hyphen. The hyphen's position is not checked, so "5-" is accepted
        ' as well as "-5".
        On Error Resume Next

        Dim chars As Integer = Convert.ToInt32(e.KeyChar)
        Select Case chars
            Case 8, 13, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57
            Case Asc("-")
                If sender.Text.Contains("-") = True Then chars = 0
            Case Else
                chars = 0
        End Select
        e.KeyChar = Convert.ToChar(chars)
        If chars = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    '''  поставить на события KeyPress
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub AutoTolkoCifraMnogoTire(ByRef e As System.Windows.Forms.KeyPressEventArgs)
        ' Code 45 is the hyphen. Any number of hyphens is allowed, so input such as "10-20-30"
        ' passes.
        On Error Resume Next

        Dim chars As Integer = Convert.ToInt32(e.KeyChar)
        Select Case chars
            Case 8, 13, 45, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57
            Case Else
                chars = 0
        End Select
        e.KeyChar = Convert.ToChar(chars)
        If chars = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    '''  поставить на события KeyPress
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub AutoTolkoCifraOdinTireOdinZapitai(sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs)
        ' Combines the single-separator rule of AutoTolkoCifraOdinZapitai with the single-hyphen
        ' rule of AutoTolkoCifraOdinTire. Each is checked against the sender's current text.
        On Error Resume Next

        Dim chars As Integer = Convert.ToInt32(e.KeyChar)
        Select Case chars
            Case 44, 46
                If RazdelitelTochZapiat = True And chars = 46 Then chars = 44
                If RazdelitelTochZapiat = False And chars = 44 Then chars = 46

                If sender.Text.Contains(Convert.ToChar(chars)) = True Then
                    chars = 0
                End If
            Case 45
                If sender.Text.Contains("-") = True Then
                    chars = 0
                End If

            Case 8, 13, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57
            Case Else
                chars = 0
        End Select


        e.KeyChar = Convert.ToChar(chars)
        If chars = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    '''  поставить на события KeyPress
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub AutoTolkoCifraMnogoTireMnogoZapitai(ByRef e As System.Windows.Forms.KeyPressEventArgs)
        ' There is no sender, so the existing text cannot be inspected. Separators are mapped to
        ' the flag's character, but both they and hyphens may repeat.
        On Error Resume Next

        Dim chars As Integer = Convert.ToInt32(e.KeyChar)
        Select Case chars
            Case 44, 46
                If RazdelitelTochZapiat = True And chars = 46 Then chars = 44
                If RazdelitelTochZapiat = False And chars = 44 Then
                    chars = 46
                End If
            Case 8, 13, 45, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57
            Case Else
                chars = 0
        End Select
        e.KeyChar = Convert.ToChar(chars)
        If chars = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    '''  поставить на события KeyPress
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub AutoTolkoCifraMnogoDrob(ByRef e As System.Windows.Forms.KeyPressEventArgs)
        ' Code 47 is '/', which allows fraction-style input such as "1/2" with no limit on the
        ' number of slashes.
        On Error Resume Next

        Dim chars As Integer = Convert.ToInt32(e.KeyChar)
        Select Case chars
            Case 8, 13, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57
            Case Else
                chars = 0
        End Select
        e.KeyChar = Convert.ToChar(chars)
        If chars = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' поставить на события KeyPress
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub AutoTolkoDataTime(ByRef e As System.Windows.Forms.KeyPressEventArgs)
        ' Accepts only characters used in date-time format patterns. These are Backspace, space
        ' (32), '-', '.', ':' and the letters D, H, M, S and Y in upper (68 to 89) and lower (100
        ' to 121) case.
        On Error Resume Next

        Dim chars As Integer = Convert.ToInt32(e.KeyChar)
        Select Case chars
            Case 8, 32, 45, 46, 58
            Case 68, 72, 77, 83, 89, 100, 104, 109, 115, 121

            Case Else
                chars = 0
                ' Any other key shows the list of allowed characters with a sample pattern and is
                ' then suppressed.
                TopMostMessageBox.Show("Only:  d m y h s . : - D M Y H S" & vbCrLfChr & vbCrLfChr &
                                        "Sample: dd.MM.yyyy HH:mm:ss" & vbCrLfChr & vbCrLfChr &
                                        "Sample: 26.07.2024 16:28:10", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select

        e.KeyChar = Convert.ToChar(chars)
        If chars = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' ПРОВЕРЯЕМ символы ЗАПРЕТ для Windows
    ''' поставить на события KeyPress
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub AutoZapretCpecSimvolWindows(ByRef e As System.Windows.Forms.KeyPressEventArgs)
        On Error Resume Next

        Dim chars As Integer
        chars = Convert.ToInt32(e.KeyChar)
        ' The Like bracket list tests the single typed character against \ / : * ? " < > |. Inside
        ' brackets, * and ? are literal characters, and the doubled quote in the literal stands
        ' for one quote.
        If e.KeyChar Like "*[\/:*?""<>|]*" Then
            chars = 0
            TopMostMessageBox.Show("Not valid :  \ / : * ? "" < > |", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        e.KeyChar = Convert.ToChar(chars)
        If chars = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' ПРОВЕРЯЕМ символы ЗАПРЕТ для CAD
    ''' поставить на события KeyPress
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub AutoZapretCpecSimvolNameCAD(ByRef e As System.Windows.Forms.KeyPressEventArgs)
        On Error Resume Next

        Dim chars As Integer
        chars = Convert.ToInt32(e.KeyChar)
        ' Extends the Windows set from AutoZapretCpecSimvolWindows with , ; ' and =, giving the
        ' same thirteen characters that CpecSimvolZamenaCAD replaces.
        If e.KeyChar Like "*[\/,:;'*?""<>|=]*" Then
            chars = 0
            TopMostMessageBox.Show("Not valid :  \ / , : ; ' * ? "" < > | =", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        e.KeyChar = Convert.ToChar(chars)
        If chars = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Заменяет символы ЗАПРЕТ для CAD на _ подчеркивание !
    ''' Stroka.Replace("\", "_")
    ''' </summary>
    ''' <param name="Stroka"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CpecSimvolZamenaCAD(ByVal Stroka As String) As String
        On Error Resume Next

        ' These are the same thirteen characters that AutoZapretCpecSimvolNameCAD blocks, so
        ' pasted or programmatic text can be cleaned to match typed input. For example, "A:B/C"
        ' becomes "A_B_C".
        Dim mas() As String = {"\", "<", ">", "/", "?", ControlChars.Quote, ":", ";", "*", "|", ",", "=", "'"}
        Dim i As Integer
        CpecSimvolZamenaCAD = Stroka
        For i = 0 To mas.Length - 1
            CpecSimvolZamenaCAD = Replace(CpecSimvolZamenaCAD, mas(i), "_")
        Next
    End Function

    ''' <summary>
    ''' Заменяет символы ЗАПРЕТ для Windows на _ подчеркивание !
    ''' </summary>
    ''' <param name="Stroka"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CpecSimvolZamenaWindows(ByVal Stroka As String) As String
        On Error Resume Next

        ' These are the same nine characters that AutoZapretCpecSimvolWindows blocks, each
        ' replaced everywhere by "_".
        Dim mas() As String = {"\", "<", ">", "/", "?", ControlChars.Quote, ":", "*", "|"}
        Dim i As Integer
        CpecSimvolZamenaWindows = Stroka
        For i = 0 To mas.Length - 1
            CpecSimvolZamenaWindows = Replace(CpecSimvolZamenaWindows, mas(i), "_")
        Next
    End Function

    ''' <summary>
    ''' Заменяет символы ЗАПРЕТ для CAD на выбранный !
    ''' </summary>
    ''' <param name="Stroka"></param>
    ''' <param name="NewSimvol"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CpecSimvolZamenaCADVibor(ByVal Stroka As String, ByVal NewSimvol As String) As String
        On Error Resume Next

        ' The list holds the nine Windows characters, so , ; ' and = are left untouched. NewSimvol
        ' may be longer than one character.
        Dim mas() As String = {">", "<", "|", "?", "*", "/", "\", ":", ControlChars.Quote}
        Dim i As Integer
        CpecSimvolZamenaCADVibor = Stroka
        For i = 0 To mas.Length - 1
            CpecSimvolZamenaCADVibor = Replace(CpecSimvolZamenaCADVibor, mas(i), NewSimvol)
        Next
    End Function

    ''' <summary>
    ''' Заменяет символы ЗАПРЕТ для Windows на выбранный !
    ''' </summary>
    ''' <param name="Stroka"></param>
    ''' <param name="NewSimvol"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CpecSimvolZamenaWindowsVibor(ByVal Stroka As String, ByVal NewSimvol As String) As String
        On Error Resume Next

        ' The list matches CpecSimvolZamenaCADVibor exactly. Only the caller-chosen replacement
        ' differs from CpecSimvolZamenaWindows.
        Dim mas() As String = {">", "<", "|", "?", "*", "/", "\", ":", ControlChars.Quote}
        Dim i As Integer
        CpecSimvolZamenaWindowsVibor = Stroka
        For i = 0 To mas.Length - 1
            CpecSimvolZamenaWindowsVibor = Replace(CpecSimvolZamenaWindowsVibor, mas(i), NewSimvol)
        Next
    End Function

    ''' <summary>
    ''' Если такой файл уже есть то автоматом добавляет к имени файла номер
    ''' </summary>
    ''' <param name="PolniiPutNameFile"></param>
    ''' <param name="Rashirenie">ОБЯЗАТЕЛЬНО c точкой на первом месте</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function FileAddNomerEstFile(ByVal PolniiPutNameFile As String,
                                                ByVal Rashirenie As String) As String
        ' A free path is returned unchanged. Otherwise numbers are tried from 1 upward. For
        ' example, if "C:\d\a.txt" and "C:\d\a(1).txt" both exist, the result is "C:\d\a(2).txt".
        On Error Resume Next

        Dim addNomer As Integer = 1

        Dim directoryPath As String = Path.GetDirectoryName(PolniiPutNameFile)
        Dim fileNameWithoutExtension As String = Path.GetFileNameWithoutExtension(PolniiPutNameFile)
        Dim fileName As String = PolniiPutNameFile

        While File.Exists(fileName)
            ' The extension is taken from Rashirenie, not from the input path. This is why it must
            ' start with a point.
            fileName = Path.Combine(directoryPath, $"{fileNameWithoutExtension}({addNomer}){Rashirenie}")
            addNomer += 1
        End While
        Return fileName
    End Function

    ''' <summary>
    ''' Переводит любой размер файла в байтах в читаемый вид
    ''' </summary>
    ''' <param name="SizeInByte"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function FileGetFileSize(ByVal SizeInByte As Long) As String
        ' The thresholds are powers of 1024, from 1024 up to 1024^5. For example, 1536 bytes gives
        ' 1.5, formatted as "1.50 KB", or "1,50 KB" under a comma culture.
        On Error Resume Next

        If SizeInByte < 1024 Then
            FileGetFileSize = SizeInByte & " B"
        ElseIf SizeInByte < 1048576 Then
            FileGetFileSize = Format(SizeInByte / 1024, "0.00") & " KB"
        ElseIf SizeInByte < 1073741824 Then
            FileGetFileSize = Format(SizeInByte / 1048576, "0.00") & " MB"
        ElseIf SizeInByte < 1099511627776 Then
            FileGetFileSize = Format(SizeInByte / 1073741824, "0.00") & " GB"
        ElseIf SizeInByte < 1125899906842624 Then
            FileGetFileSize = Format(SizeInByte / 1099511627776, "0.00") & " TB"
        Else
            ' Sizes of 1024^5 bytes and above return an empty string. Negative sizes fall into the
            ' first branch, so -5 gives "-5 B".
            FileGetFileSize = ""
        End If
    End Function

#End Region

#Region "Algoritm ЧИСЛА"

    ''' <summary>
    ''' Если целое число то без точки
    ''' </summary>
    ''' <param name="Cifra"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetFullStrInt(ByVal Cifra As Object) As String
        On Error Resume Next

        ' The truncated integer part is kept as text, so whole numbers print without a separator.
        ' For example, 7 gives fraction 0, p = 1 and fp = "1", and the result is "7".
        Dim CifraTPL As String = Math.Truncate(Cifra)
        Dim CifraFractan As Double
        CifraFractan = Math.Abs(CDbl(Cifra - CifraTPL))
        ' Adding 1 keeps the fraction in the range 1 to 2, so its text always has exactly one
        ' leading digit. Substring(1) then leaves the culture's separator plus the fraction
        ' digits. For example, 12.5 gives p = 1.5, then ".5", then "12.5".
        Dim p As Double = 1 + CifraFractan
        Dim fp As String = CStr(p)
        Dim fpBezTchK As String = fp.Substring(1)

        Dim CifraFull As String = CifraTPL + fpBezTchK

        ' This covers values between -1 and 0, whose truncated part does not compare below zero.
        ' Their minus sign is therefore added here.
        If Cifra < 0 And CifraTPL >= 0 Then
            CifraFull = "-" + CifraFull
        End If
        GetFullStrInt = CifraFull
    End Function

    ''' <summary>
    ''' Извлекаем чило и не цифры но нужные убираем
    ''' </summary>
    ''' <param name="Stroka"></param>
    ''' <param name="Metod">1- только целые 2- нужные  нецифры</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ExtractNumberFromText(ByVal Stroka As String, ByVal Metod As Integer) As String
        ' Metod 1 drops every digit and keeps the rest. It also drops a comma, point or space that
        ' sits between two digits. For example, "abc 1,5 kg" gives "abc  kg".
        On Error Resume Next

        Dim sim As String
        Dim Tekst As String = ""

        If Stroka = "" Then ExtractNumberFromText = "" : Exit Function

        For i = 1 To Stroka.Length
            sim = Stroka.Substring(i - 1, 1)
            If Metod = 1 Then
                If sim.ToLower Like "*[0-9]*" Then
                Else
                    If (sim = "," Or sim = "." Or sim = " ") And i > 1 Then
                        If (Stroka.Substring(i - 1 - 1, 1) Like "*[0-9]*" And Stroka.Substring(i + 1 - 1, 1) Like "*[0-9]*") Then sim = ""
                    End If
                    Tekst = Tekst + sim
                End If
            Else
                ' With any other Metod, only digits and . , ; : - are kept, and a point or comma
                ' survives only between two digits. For example, "L=12.5 m; x" gives "12.5;", and
                ' "a.b" loses its point.
                If sim.ToLower Like "*[0-9.,;:-]*" Then
                    If sim.ToLower Like "*[.,]*" And i > 1 Then
                        If Not Stroka.Substring(i - 1 - 1, 1) Like "*[0-9]*" Or Not Stroka.Substring(i + 1 - 1, 1) Like "*[0-9]*" Then
                            sim = ""
                        End If
                    End If
                    Tekst = Tekst + sim
                End If
            End If
        Next

        ExtractNumberFromText = Tekst
    End Function

    ''' <summary>
    ''' Проверка если строка содержит числа
    ''' </summary>
    ''' <param name="Str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function IsSodergitNumber(ByVal Str As String) As Boolean
        On Error Resume Next

        If Str Is Nothing Then IsSodergitNumber = False : Exit Function
        If Str = "" Then IsSodergitNumber = False : Exit Function
        ' Returns True if any digit 0 to 9 appears anywhere in the string. Nothing and "" return
        ' False.
        Return Regex.IsMatch(Str, "[0-9]")
    End Function

    ''' <summary>
    ''' Проверка если это только цифры
    ''' </summary>
    ''' <param name="Str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function IsTolkoNumber(ByVal Str As String) As Boolean
        On Error Resume Next

        If Str Is Nothing Then IsTolkoNumber = False : Exit Function
        If Str = "" Then IsTolkoNumber = False : Exit Function

        ' The whole string must consist of digits and the flag's separator. Separators may repeat,
        ' so "1,2,3" passes when the flag is True, while a sign fails, as in "-5". In .NET regex,
        ' \d also matches non-ASCII Unicode digits.
        If RazdelitelTochZapiat = True Then
            Return Regex.Match(Str, "^([,\d]+)$").Success
        Else
            Return Regex.Match(Str, "^([.\d]+)$").Success
        End If
    End Function

#End Region

#Region "Algoritmi WinForm"


    ''' <summary>
    ''' Активировать форму на верх программы
    ''' </summary>
    ''' <param name="Frm"></param>
    ''' <remarks></remarks>
    Public Shared Sub SubActivationProgram(ByVal Frm As Form)
        On Error Resume Next

        ' The topmost helper is called with True before activation and with False afterwards,
        ' bracketing the switch. DoEvents lets pending window messages run between the steps.
        FormControl.FormTopMostPoverhVsehProgram(Frm, True)
        Application.DoEvents()

        Frm.Activate()
        ' AppActivate finds the window by its title, so it is only tried when the form is enabled.
        If Frm.Enabled = True Then
            AppActivate(Frm.Text)
        End If

        Application.DoEvents()
        FormControl.FormTopMostPoverhVsehProgram(Frm, False)
        Application.DoEvents()

        ' Clears the thread's Err object so that an error skipped here does not remain visible to
        ' the caller.
        Err.Clear()
    End Sub

#End Region

#Region "Algoritmi String"

    ''' <summary>
    '''  Заменяем текст на номер если в тексте есть цифры
    ''' </summary>
    ''' <param name="strString"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ReplaceTextToNumber(ByRef strString As String) As String
        On Error Resume Next

        ' Strings with no Latin or Cyrillic letters and none of - . / , ; : are returned
        ' unchanged.
        If strString Like "*[-./,;:a-zа-яA-ZА-Я]*" = False Then
            ReplaceTextToNumber = strString
            Exit Function
        End If

        Dim i As Int16
        Dim symvol As String

        Dim sNewStrString As String = strString

        For i = 1 To Len(strString) 'идет по всей строке до её конца
            symvol = Mid(strString, i, 1) 'delaem vibor simvola po poziczii
            ' The match is case-insensitive, and each matching character is replaced everywhere by
            ' its Asc code. For example, "A-1" becomes "65-1", then "65451". Spaces are removed
            ' only once such a replacement happens.
            If InStr(1, "АБВГДЕЁЖЗИЙКЛМНОПРСТУФХЦЧШЩЪЫЬЭЮЯ.-/,;:ABCDEFGHIJKLMNOPQRSTUVWXYZ", symvol, CompareMethod.Text) Then
                sNewStrString = Replace(sNewStrString, symvol, Asc(symvol))
                sNewStrString = Replace(sNewStrString, " ", "")
            End If
        Next
        ReplaceTextToNumber = sNewStrString

    End Function

    ''' <summary>
    '''  конвертирует строку в ЧИСЛО перескакмвая все слова текст что бы получить только первое ЧИСЛО
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function NewVal(ByVal value As String) As Double
        ' A Nothing input returns 0 through conversion to Double. Otherwise the input is scanned
        ' left to right, collecting digits and the first point and skipping spaces.
        If value Is Nothing Then NewVal = value : Exit Function
        Dim sb As String = String.Empty
        For Each c As Char In value
            If Char.IsNumber(c) = False Then
                ' The first point falls through and is appended. A second point, a minus sign or
                ' any other character ends the scan. For example, "12 345.6 kg" gives 12345.6,
                ' "1.2.3" gives 1.2, and "-5" gives 0.
                If c.Equals("."c) AndAlso sb.Count(Function(x As Char) x.Equals("."c)) = 0 Then
                ElseIf Not c.Equals(" "c) Then
                    NewVal = If(String.IsNullOrEmpty(sb), 0, Convert.ToDouble(sb, CultureInfo.InvariantCulture))
                    Exit Function
                Else
                    Continue For
                End If
            End If
            sb += c
        Next c
        NewVal = If(String.IsNullOrEmpty(sb), 0, Convert.ToDouble(sb, CultureInfo.InvariantCulture))
    End Function

#End Region
End Class
End Namespace
