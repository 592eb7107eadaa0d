' Converts Cyrillic text to Latin letters through a fixed chain of String.Replace calls, one per
' letter, uppercase block first. TranslitGOST52535 only transliterates. TranslitZakaz1 uses a
' partly different letter table and also replaces file-name punctuation with underscores. A
' multi-letter result keeps the case of its source letter, so "Жук" gives "ZHuk", not "Zhuk".
Namespace torvolio
Public Class TranslitStr

    ''' <summary>
    ''' Makes 66 Replace calls, one per upper- and lowercase letter, each scanning the whole string.
    ''' No output is Cyrillic, so no result is ever replaced again and the order of the calls does
    ''' not change the output. For example, "Щука" gives "SHCHuka".
    ''' </summary>
    Public Shared Function TranslitGOST52535(ByVal Stroka As String) As String
        ' If Stroka is Nothing, every Replace throws and is skipped, so Nothing is returned.
        On Error Resume Next

        Dim temp As String = Stroka
        temp = temp.Replace("А", "A")
        temp = temp.Replace("Б", "B")
        temp = temp.Replace("В", "V")
        temp = temp.Replace("Г", "G")
        temp = temp.Replace("Д", "D")
        temp = temp.Replace("Е", "E")
        temp = temp.Replace("Ё", "E")
        temp = temp.Replace("Ж", "ZH")

        temp = temp.Replace("З", "Z")
        temp = temp.Replace("И", "I")
        temp = temp.Replace("Й", "I")
        temp = temp.Replace("К", "K")
        temp = temp.Replace("Л", "L")
        temp = temp.Replace("М", "M")
        temp = temp.Replace("Н", "N")
        temp = temp.Replace("О", "O")
        temp = temp.Replace("П", "P")
        temp = temp.Replace("Р", "R")
        temp = temp.Replace("С", "S")
        temp = temp.Replace("Т", "T")
        temp = temp.Replace("У", "U")
        temp = temp.Replace("Ф", "F")
        temp = temp.Replace("Х", "KH")

        temp = temp.Replace("Ц", "TC")

        temp = temp.Replace("Ч", "CH")

        temp = temp.Replace("Ш", "SH")
        temp = temp.Replace("Щ", "SHCH")
        ' Hard and soft signs map to empty strings, so the output can be shorter than the input:
        ' "Объём" gives "Obem".
        temp = temp.Replace("Ъ", "")
        temp = temp.Replace("Ы", "Y")
        temp = temp.Replace("Ь", "")
        temp = temp.Replace("Э", "E")
        temp = temp.Replace("Ю", "IU")

        ' Ю and Я give two-letter results starting with I, so "Яна" gives "IAna".
        temp = temp.Replace("Я", "IA")

        '------- делаем замены строчных символов по ГОСТ 52535.1-2006
        temp = temp.Replace("а", "a")
        temp = temp.Replace("б", "b")
        temp = temp.Replace("в", "v")
        temp = temp.Replace("г", "g")
        temp = temp.Replace("д", "d")
        temp = temp.Replace("е", "e")
        temp = temp.Replace("ё", "e")
        temp = temp.Replace("ж", "zh")

        temp = temp.Replace("з", "z")
        temp = temp.Replace("и", "i")
        ' Ё merges with Е and Й with И, so the mapping cannot be reversed.
        temp = temp.Replace("й", "i")
        temp = temp.Replace("к", "k")
        temp = temp.Replace("л", "l")
        temp = temp.Replace("м", "m")
        temp = temp.Replace("н", "n")
        temp = temp.Replace("о", "o")
        temp = temp.Replace("п", "p")
        temp = temp.Replace("р", "r")
        temp = temp.Replace("с", "s")
        temp = temp.Replace("т", "t")
        temp = temp.Replace("у", "u")
        temp = temp.Replace("ф", "f")
        temp = temp.Replace("х", "kh")

        temp = temp.Replace("ц", "tc")

        temp = temp.Replace("ч", "ch")

        temp = temp.Replace("ш", "sh")
        temp = temp.Replace("щ", "shch")
        temp = temp.Replace("ъ", "")
        temp = temp.Replace("ы", "y")
        temp = temp.Replace("ь", "")
        temp = temp.Replace("э", "e")
        temp = temp.Replace("ю", "iu")

        temp = temp.Replace("я", "ia")

        Return temp
    End Function

    ''' <summary>
    ''' Variant for file names: it transliterates and also turns ? " / \ &lt; &gt; * | : . into "_".
    ''' The dot is replaced too, so pass the name without its extension: "Деталь.txt" gives
    ''' "Detal_txt".
    ''' </summary>
    Public Shared Function TranslitZakaz1(ByVal Stroka As String) As String
        ' As in TranslitGOST52535, a Nothing Stroka makes every Replace fail and be skipped, so
        ' Nothing is returned.
        On Error Resume Next
        Dim temp As String = Stroka
        temp = temp.Replace("А", "A")
        temp = temp.Replace("Б", "B")
        temp = temp.Replace("В", "V")
        temp = temp.Replace("Г", "G")
        temp = temp.Replace("Д", "D")
        temp = temp.Replace("Е", "E")
        temp = temp.Replace("Ё", "E")
        temp = temp.Replace("Ж", "ZH")

        temp = temp.Replace("З", "Z")
        temp = temp.Replace("И", "I")
        ' This table differs from TranslitGOST52535 here and for Ц, Ю and Я (TS, YU, YA), so
        ' "Юрий" gives "YUriy".
        temp = temp.Replace("Й", "Y")
        temp = temp.Replace("К", "K")
        temp = temp.Replace("Л", "L")
        temp = temp.Replace("М", "M")
        temp = temp.Replace("Н", "N")
        temp = temp.Replace("О", "O")
        temp = temp.Replace("П", "P")
        temp = temp.Replace("Р", "R")
        temp = temp.Replace("С", "S")
        temp = temp.Replace("Т", "T")
        temp = temp.Replace("У", "U")
        temp = temp.Replace("Ф", "F")
        temp = temp.Replace("Х", "KH")

        temp = temp.Replace("Ц", "TS")

        temp = temp.Replace("Ч", "CH")

        temp = temp.Replace("Ш", "SH")
        temp = temp.Replace("Щ", "SHCH")
        temp = temp.Replace("Ъ", "")
        temp = temp.Replace("Ы", "Y")
        temp = temp.Replace("Ь", "")
        temp = temp.Replace("Э", "E")
        temp = temp.Replace("Ю", "YU")

        temp = temp.Replace("Я", "YA")

        ' None of these characters is Cyrillic or produced by a transliteration, so placing this
        ' block between the two letter tables does not affect the result.
        temp = temp.Replace("?", "_") '! Защита от не правильных символов Защита именования файлов

        temp = temp.Replace("""", "_") '"
        temp = temp.Replace("/", "_") '/
        temp = temp.Replace("\", "_") '\
        temp = temp.Replace("<", "_") '<
        temp = temp.Replace(">", "_") '>
        temp = temp.Replace("*", "_") '*
        temp = temp.Replace("|", "_") '|
        temp = temp.Replace(":", "_") ':
        ' Dots inside the name go too: "v1.2" gives "v1_2".
        temp = temp.Replace(".", "_") '.

        temp = temp.Replace("а", "a")
        temp = temp.Replace("б", "b")
        temp = temp.Replace("в", "v")
        temp = temp.Replace("г", "g")
        temp = temp.Replace("д", "d")
        temp = temp.Replace("е", "e")
        temp = temp.Replace("ё", "e")
        temp = temp.Replace("ж", "zh")

        temp = temp.Replace("з", "z")
        temp = temp.Replace("и", "i")
        temp = temp.Replace("й", "y")
        temp = temp.Replace("к", "k")
        temp = temp.Replace("л", "l")
        temp = temp.Replace("м", "m")
        temp = temp.Replace("н", "n")
        temp = temp.Replace("о", "o")
        temp = temp.Replace("п", "p")
        temp = temp.Replace("р", "r")
        temp = temp.Replace("с", "s")
        temp = temp.Replace("т", "t")
        temp = temp.Replace("у", "u")
        temp = temp.Replace("ф", "f")
        temp = temp.Replace("х", "kh")

        temp = temp.Replace("ц", "ts")

        temp = temp.Replace("ч", "ch")

        temp = temp.Replace("ш", "sh")
        temp = temp.Replace("щ", "shch")
        temp = temp.Replace("ъ", "")
        temp = temp.Replace("ы", "y")
        ' Because both signs vanish, different inputs can give the same name: "съел" and "сел"
        ' both give "sel".
        temp = temp.Replace("ь", "")
        temp = temp.Replace("э", "e")
        temp = temp.Replace("ю", "yu")

        temp = temp.Replace("я", "ya")

        ' Latin letters, digits and spaces are not in any table and are returned unchanged.
        Return temp
    End Function

End Class
End Namespace
