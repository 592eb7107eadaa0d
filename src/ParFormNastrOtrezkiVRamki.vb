''' <summary>
''' Holds four form settings, each a ControlValue pairing a default with a control-name string: two
''' Boolean radio choices defaulting to True and False, and two text tolerances.
''' </summary>
Public Class ParFormNastrOtrezkiVRamki
    Public Property Radio_UchetVseShablon As ControlValue(Of Boolean) =
        New ControlValue(Of Boolean)(True, "Radio_UchetVseShablon")


    Public Property Radio_UchetActivShablon As ControlValue(Of Boolean) =
        New ControlValue(Of Boolean)(False, "Radio_UchetActivShablon")


    ''' <summary>
    ''' Tolerances are stored as strings such as "0.5", so any numeric use must parse them first.
    ''' </summary>
    Public Property Text_DopuskDlini As ControlValue(Of String) =
        New ControlValue(Of String)("0.5", "Text_DopuskDlini")


    Public Property Text_DopuskPrirachenie As ControlValue(Of String) =
        New ControlValue(Of String)("2", "Text_DopuskPrirachenie")

End Class
