' Holds the initial settings for the format search form as named ControlValue entries: both scale
' check options and the radius and X/Y offset values.
Imports System.Data.SqlTypes
Imports kdmreverscadx64
Imports Microsoft.VisualBasic.ApplicationServices

Public Class ParFormNastrPoiskFormat
    Public Property Check_ProverkaOdinMashtab As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_ProverkaOdinMashtab")
    Public Property Check_ProverkaMnogoMashtab As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Check_ProverkaMnogoMashtab")
    ''' <summary>
    ''' These three values are stored as strings, not numbers.
    ''' </summary>
    Public Property Text_ProverkaMashtabRadius As ControlValue(Of String) = New ControlValue(Of String)("1", "Text_ProverkaMashtabRadius")
    Public Property Text_ProverkaMashtabX As ControlValue(Of String) = New ControlValue(Of String)("5", "Text_ProverkaMashtabX")
    Public Property Text_ProverkaMashtabY As ControlValue(Of String) = New ControlValue(Of String)("20", "Text_ProverkaMashtabY")
End Class
