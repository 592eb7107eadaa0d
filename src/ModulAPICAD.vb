' Holds module-wide state for working with a CAD application through late-bound objects, and turns
' the version string that application reports into one year-like number. Callers store the
' application object in AppCAD and a product code in AppMarkaCAD, then call GetVersionCAD.
' GetVersionCAD reads AppCAD.Version, picks a parsing rule by that code, and writes the result to
' AppCADVersia for other code to read. The value 3000 marks a missing application, an unknown code
' or a version that no rule recognises. The Boolean fields give False and True values descriptive
' names for font and layer settings.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Numerics
Imports Microsoft.VisualBasic.FileIO

Partial Module ModulAPICAD
#Region "Variables"
    ''' <summary>
    ''' Late-bound application object. GetVersionCAD reads only its Version property, and when this
    ''' is Nothing the result stays at the 3000 default.
    ''' </summary>
    Public AppCAD As Object
    Public App2CAD As Object
    Public ThisDrawing As Object
    Public DBXDrawing As Object
    ''' <summary>
    ''' Product code set by the caller. The values 1, 2, 3, 4 and 5 each select a version-parsing
    ''' branch in GetVersionCAD, while the default 0 and any other value fall to Case Else and give
    ''' 3000.
    ''' </summary>
    Public AppMarkaCAD As Integer = 0
    ''' <summary>
    ''' Output of GetVersionCAD. It is usually a four-digit year such as 2022, but it is 51 for the
    ''' lowest recognised branch-2 versions and 3000 when nothing matched. It keeps its last value
    ''' until GetVersionCAD runs again.
    ''' </summary>
    Public AppCADVersia As Integer = 0
    '----------------------------------
    Public FontJirniiFalse As Boolean = False
    ''' <summary>
    ''' These are ordinary Public fields, not Const, so they hold the values shown only as long as
    ''' no code assigns to them.
    ''' </summary>
    Public FontJirniiTrue As Boolean = True
    '----------------------------------
    Public FontKursivFalse As Boolean = False
    Public FontKursivTrue As Boolean = True
    '----------------------------------
    Public LayerOnFalse As Boolean = False 'hide
    ''' <summary>
    ''' This one declaration lists the remaining layer flags as comma-separated fields, each a
    ''' False/True pair for on, lock, freeze, plot and activate.
    ''' </summary>
    Public LayerOnTrue As Boolean = True, 'view
    LayerLockFalse As Boolean = False, 'unlocked
    LayerLockTrue As Boolean = True, 'locked
    LayerFreezeFalse As Boolean = False, 'on all layout
    LayerFreezeTrue As Boolean = True, 'freeze on this layout
    LayerPlotFalse As Boolean = False, 'plot/no-plot Printable
    LayerPlotTrue As Boolean = True, 'plot/no-plot Printable
    LayerActivateFalse As Boolean = False,
    LayerActivateTrue As Boolean = True
    Public LayerColorNone As String = "",
    LayerLineWeightNone As String = ""
    Public McCOM2Server As Object = Nothing
#End Region
    ''' <summary>
    ''' Both AppCAD and AppMarkaCAD must be assigned before this runs. Because of On Error Resume
    ''' Next, a failing step is skipped and execution continues on the next line. Examples are
    ''' reading Version from a bad object, or calling Substring on a string shorter than the
    ''' requested length. A skipped parse usually leaves the string unmatched and the result at
    ''' 3000, and no error reaches the caller.
    ''' </summary>
    Sub GetVersionCAD()
        On Error Resume Next
        ' This is set before any branch so that a Nothing AppCAD, an unknown code or an unmatched
        ' version all end as 3000.
        AppCADVersia = 3000
        If AppCAD Is Nothing = False Then
            Select Case AppMarkaCAD
                Case 1 'BC
                    Dim BCVer As String = AppCAD.Version
                    ' Only the first four characters are compared, so anything after the
                    ' major.minor part is ignored; a version beginning "24.1" becomes "24.1" and
                    ' maps to 2022.
                    BCVer = BCVer.Substring(0, 4)
                    ' These are separate If statements, not ElseIf, so every line is tested.
                    If BCVer = "17.2" Then AppCADVersia = 2009
                    If BCVer = "18.0" Then AppCADVersia = 2010
                    If BCVer = "18.1" Then AppCADVersia = 2011
                    If BCVer = "18.2" Then AppCADVersia = 2012
                    If BCVer = "19.0" Then AppCADVersia = 2013
                    If BCVer = "19.1" Then AppCADVersia = 2014
                    If BCVer = "20.0" Then AppCADVersia = 2015
                    If BCVer = "20.1" Then AppCADVersia = 2016
                    If BCVer = "21.0" Then AppCADVersia = 2017
                    If BCVer = "22.0" Then AppCADVersia = 2018
                    If BCVer = "23.0" Then AppCADVersia = 2019
                    If BCVer = "23.1" Then AppCADVersia = 2020
                    If BCVer = "24.0" Then AppCADVersia = 2021
                    If BCVer = "24.1" Then AppCADVersia = 2022
                    If BCVer = "24.2" Then AppCADVersia = 2023
                    If BCVer = "24.3" Then AppCADVersia = 2024
                    If BCVer = "25.0" Then AppCADVersia = 2025
                    If BCVer = "25.1" Then AppCADVersia = 2026
                    If BCVer = "26.0" Then AppCADVersia = 2027
                    If BCVer = "26.1" Then AppCADVersia = 2028
                    If BCVer = "26.2" Then AppCADVersia = 2029
                    If BCVer = "27.0" Then AppCADVersia = 2030
                Case 2 'ZW
                    Dim ZWVer As String = AppCAD.Version
                    ' A string containing "5.1" anywhere is reduced to 51 directly; assigning the
                    ' Integer 51 to this String variable stores "51".
                    If ZWVer.Contains("5.1") Then
                        ZWVer = 51
                    Else
                        ' Otherwise the first two dot-separated parts are joined and passed
                        ' through CInt: "23.0.5" gives "23" & "0" = "230", i.e. 230, and CInt
                        ' drops leading zeros, so "02" & "3" gives 23. With no dot, ZWSplit(1)
                        ' fails and the assignment is skipped.
                        Dim ZWSplit As String() = ZWVer.Split(New String() {"."}, StringSplitOptions.None)
                        ZWVer = CStr(CInt(ZWSplit(0) & ZWSplit(1)))
                    End If
                    ' ZWVer is a String compared with Integers, which relies on implicit numeric
                    ' conversion under Option Strict Off. The thresholds rise in order and each
                    ' matching line overwrites the previous result, so the highest threshold not
                    ' above the value wins. For example, 230 passes 51 through 230 and ends at
                    ' 2023, 150 ends at 2010, and anything below 51 leaves 3000.
                    If ZWVer >= 51 Then AppCADVersia = 51
                    If ZWVer >= 100 Then AppCADVersia = 2010
                    If ZWVer >= 200 Then AppCADVersia = 2020
                    If ZWVer >= 210 Then AppCADVersia = 2021
                    If ZWVer >= 220 Then AppCADVersia = 2022
                    If ZWVer >= 230 Then AppCADVersia = 2023
                    If ZWVer >= 240 Then AppCADVersia = 2024
                    If ZWVer >= 250 Then AppCADVersia = 2025
                    If ZWVer >= 260 Then AppCADVersia = 2026
                    If ZWVer >= 270 Then AppCADVersia = 2027
                    If ZWVer >= 280 Then AppCADVersia = 2028
                    If ZWVer >= 290 Then AppCADVersia = 2029
                    If ZWVer >= 300 Then AppCADVersia = 2030
                    If ZWVer >= 310 Then AppCADVersia = 2031
                    If ZWVer >= 320 Then AppCADVersia = 2032
                    If ZWVer >= 330 Then AppCADVersia = 2033
                    If ZWVer >= 340 Then AppCADVersia = 2034
                    If ZWVer >= 350 Then AppCADVersia = 2035
                    If ZWVer >= 360 Then AppCADVersia = 2036
                    If ZWVer >= 370 Then AppCADVersia = 2037
                    If ZWVer >= 380 Then AppCADVersia = 2038
                    If ZWVer >= 390 Then AppCADVersia = 2039
                    If ZWVer >= 400 Then AppCADVersia = 2040
                    If ZWVer >= 410 Then AppCADVersia = 2041
                    If ZWVer >= 420 Then AppCADVersia = 2042
                    If ZWVer >= 430 Then AppCADVersia = 2043
                    If ZWVer >= 440 Then AppCADVersia = 2044
                    If ZWVer >= 450 Then AppCADVersia = 2045
                    If ZWVer >= 460 Then AppCADVersia = 2046
                    If ZWVer >= 470 Then AppCADVersia = 2047
                    If ZWVer >= 480 Then AppCADVersia = 2048
                    If ZWVer >= 490 Then AppCADVersia = 2049
                    If ZWVer >= 500 Then AppCADVersia = 2050
                Case 5 'GR
                    ' This is a whole-string match: only a version that is exactly a year from
                    ' "2020" to "2050" is recognised, and it maps to the same number. Any extra
                    ' text leaves 3000.
                    Dim GRver As String = AppCAD.Version
                    If GRver = "2020" Then AppCADVersia = 2020
                    If GRver = "2021" Then AppCADVersia = 2021
                    If GRver = "2022" Then AppCADVersia = 2022
                    If GRver = "2023" Then AppCADVersia = 2023
                    If GRver = "2024" Then AppCADVersia = 2024
                    If GRver = "2025" Then AppCADVersia = 2025
                    If GRver = "2026" Then AppCADVersia = 2026
                    If GRver = "2027" Then AppCADVersia = 2027
                    If GRver = "2028" Then AppCADVersia = 2028
                    If GRver = "2029" Then AppCADVersia = 2029
                    If GRver = "2030" Then AppCADVersia = 2030
                    If GRver = "2031" Then AppCADVersia = 2031
                    If GRver = "2032" Then AppCADVersia = 2032
                    If GRver = "2033" Then AppCADVersia = 2033
                    If GRver = "2034" Then AppCADVersia = 2034
                    If GRver = "2035" Then AppCADVersia = 2035
                    If GRver = "2036" Then AppCADVersia = 2036
                    If GRver = "2037" Then AppCADVersia = 2037
                    If GRver = "2038" Then AppCADVersia = 2038
                    If GRver = "2039" Then AppCADVersia = 2039
                    If GRver = "2040" Then AppCADVersia = 2040
                    If GRver = "2041" Then AppCADVersia = 2041
                    If GRver = "2042" Then AppCADVersia = 2042
                    If GRver = "2043" Then AppCADVersia = 2043
                    If GRver = "2044" Then AppCADVersia = 2044
                    If GRver = "2045" Then AppCADVersia = 2045
                    If GRver = "2046" Then AppCADVersia = 2046
                    If GRver = "2047" Then AppCADVersia = 2047
                    If GRver = "2048" Then AppCADVersia = 2048
                    If GRver = "2049" Then AppCADVersia = 2049
                    If GRver = "2050" Then AppCADVersia = 2050
                Case 3 'CC
                    Dim CCVer As String = AppCAD.Version
                    ' This uses the same four-character prefix rule as branch 1 but with its own
                    ' table, which is not one step per year. For example, "22.1" gives 2020 while
                    ' "24.2" gives 2023, and prefixes not listed, such as "24.0", leave 3000.
                    CCVer = CCVer.Substring(0, 4)
                    If CCVer = "20.0" Then AppCADVersia = 2015
                    If CCVer = "20.1" Then AppCADVersia = 2016
                    If CCVer = "21.0" Then AppCADVersia = 2017
                    If CCVer = "21.1" Then AppCADVersia = 2018
                    If CCVer = "22.0" Then AppCADVersia = 2019
                    If CCVer = "22.1" Then AppCADVersia = 2020
                    If CCVer = "23.0" Then AppCADVersia = 2021
                    If CCVer = "23.1" Then AppCADVersia = 2022
                    If CCVer = "24.2" Then AppCADVersia = 2023
                    If CCVer = "24.3" Then AppCADVersia = 2024
                    If CCVer = "25.0" Then AppCADVersia = 2025
                    If CCVer = "26.0" Then AppCADVersia = 2026
                    If CCVer = "27.0" Then AppCADVersia = 2027
                    If CCVer = "28.0" Then AppCADVersia = 2028
                    If CCVer = "29.0" Then AppCADVersia = 2029
                    If CCVer = "30.0" Then AppCADVersia = 2030
                    If CCVer = "31.0" Then AppCADVersia = 2031
                    If CCVer = "32.0" Then AppCADVersia = 2032
                    If CCVer = "33.0" Then AppCADVersia = 2033
                    If CCVer = "34.0" Then AppCADVersia = 2034
                    If CCVer = "35.0" Then AppCADVersia = 2035
                    If CCVer = "36.0" Then AppCADVersia = 2036
                    If CCVer = "37.0" Then AppCADVersia = 2037
                    If CCVer = "38.0" Then AppCADVersia = 2038
                    If CCVer = "39.0" Then AppCADVersia = 2039
                    If CCVer = "40.0" Then AppCADVersia = 2040
                    If CCVer = "41.0" Then AppCADVersia = 2041
                    If CCVer = "42.0" Then AppCADVersia = 2042
                    If CCVer = "43.0" Then AppCADVersia = 2043
                    If CCVer = "44.0" Then AppCADVersia = 2044
                    If CCVer = "45.0" Then AppCADVersia = 2045
                    If CCVer = "46.0" Then AppCADVersia = 2046
                    If CCVer = "47.0" Then AppCADVersia = 2047
                    If CCVer = "48.0" Then AppCADVersia = 2048
                    If CCVer = "49.0" Then AppCADVersia = 2049
                    If CCVer = "50.0" Then AppCADVersia = 2050
                Case 4 'NC
                    Dim NanoCadVer As String = AppCAD.Version
                    ' Exact full strings are rewritten before truncation: "3.05" becomes "16" and
                    ' so maps to 2016, whereas without this rewrite its first two characters "3."
                    ' would match nothing.
                    If NanoCadVer = "3.05" Then NanoCadVer = "16"
                    If NanoCadVer = "2020" Then NanoCadVer = "20"
                    ' Only the first two characters are kept, so a value such as "23.1.6420"
                    ' becomes "23" and maps to 2023. A one-character string makes Substring fail,
                    ' and the unchanged value then matches nothing.
                    NanoCadVer = NanoCadVer.Substring(0, 2)

                    If NanoCadVer = "16" Then AppCADVersia = 2016
                    If NanoCadVer = "17" Then AppCADVersia = 2017
                    If NanoCadVer = "18" Then AppCADVersia = 2018
                    If NanoCadVer = "19" Then AppCADVersia = 2019
                    If NanoCadVer = "20" Then AppCADVersia = 2020
                    If NanoCadVer = "21" Then AppCADVersia = 2021
                    If NanoCadVer = "22" Then AppCADVersia = 2022
                    If NanoCadVer = "23" Then AppCADVersia = 2023
                    If NanoCadVer = "24" Then AppCADVersia = 2024
                    If NanoCadVer = "25" Then AppCADVersia = 2025
                    If NanoCadVer = "26" Then AppCADVersia = 2026
                    If NanoCadVer = "27" Then AppCADVersia = 2027
                    If NanoCadVer = "28" Then AppCADVersia = 2028
                    If NanoCadVer = "29" Then AppCADVersia = 2029
                    If NanoCadVer = "30" Then AppCADVersia = 2030
                    If NanoCadVer = "31" Then AppCADVersia = 2031
                    If NanoCadVer = "32" Then AppCADVersia = 2032
                    If NanoCadVer = "33" Then AppCADVersia = 2033
                    If NanoCadVer = "34" Then AppCADVersia = 2034
                    If NanoCadVer = "35" Then AppCADVersia = 2035
                    If NanoCadVer = "36" Then AppCADVersia = 2036
                    If NanoCadVer = "37" Then AppCADVersia = 2037
                    If NanoCadVer = "38" Then AppCADVersia = 2038
                    If NanoCadVer = "39" Then AppCADVersia = 2039
                    If NanoCadVer = "40" Then AppCADVersia = 2040
                    If NanoCadVer = "41" Then AppCADVersia = 2041
                    If NanoCadVer = "42" Then AppCADVersia = 2042
                    If NanoCadVer = "43" Then AppCADVersia = 2043
                    If NanoCadVer = "44" Then AppCADVersia = 2044
                    If NanoCadVer = "45" Then AppCADVersia = 2045
                    If NanoCadVer = "46" Then AppCADVersia = 2046
                    If NanoCadVer = "47" Then AppCADVersia = 2047
                    If NanoCadVer = "48" Then AppCADVersia = 2048
                    If NanoCadVer = "49" Then AppCADVersia = 2049
                    If NanoCadVer = "50" Then AppCADVersia = 2050
                ' This repeats the 3000 set at the start, so an unknown code gives the same result
                ' as an unrecognised version.
                Case Else
                    AppCADVersia = 3000
            End Select
        End If
    End Sub

End Module
