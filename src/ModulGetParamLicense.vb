' Reads the current license details into module-level strings and, when logging is enabled, copies
' them to Lic.ini in the settings folder. GetParamLicense stops at the first getter that reports
' an error through ErrorGet, and it also stops when demo or trial mode is reported. After an early
' stop the public fields keep whatever values they held before. Because the fields are assigned
' one at a time, an exit partway through can leave the earlier ones updated and the later ones
' stale.
Imports System.IO
Imports jalrorio.torvolio

Public Module ModulGetParamLicense

    Public LicenseStartData As String
    Public LicenseEndData As String
    Public LicenseLifeTime As String
    Public LicenseEndDay As String
    Public LicenseSerialNumber As String

    Public Sub GetParamLicense()
        On Error Resume Next
        ' Nothing is read or logged while a debugger is attached.
        If Debugger.IsAttached Then Return
        Dim ErrorGet As Boolean

        Dim ModeDemo = GetDemoModeInfo(ErrorGet)
        If ErrorGet = True Then Exit Sub
        If ModeDemo = True Then Exit Sub
        Dim ModeTrial As Boolean = CBool(GetTrialModeInfo(ErrorGet))
        If ErrorGet = True Then Exit Sub
        If ModeTrial = True Then Exit Sub

        Dim StartData = GetLicenseStartInfo(ErrorGet)
        If ErrorGet = True Then Exit Sub
        LicenseStartData = StartData

        Dim EndData = GetLicenseExpirationInfo(ErrorGet)
        If ErrorGet = True Then Exit Sub
        LicenseEndData = EndData

        Dim LifeTime = GetLicenseLifeTimeInfo(ErrorGet)
        If ErrorGet = True Then Exit Sub
        LicenseLifeTime = LifeTime

        Dim EndDay = GetLicenseExpirationDay(ErrorGet)
        If ErrorGet = True Then Exit Sub
        LicenseEndDay = EndDay

        Dim SerialNumber = GetSerialNumberInfo(ErrorGet)
        If ErrorGet = True Then Exit Sub
        LicenseSerialNumber = SerialNumber

        ' LicenseLifeTime is not logged; the file receives the start and end dates, remaining
        ' days, serial number, user name and machine name.
        If ParamFormNastrLicense.Settings.Check_CreateLog.Value = True Then
            Dim Put = Path.Combine(CStr(PutPapkaSaveOpenINI), "Lic.ini")
            Dim Sekzia As String = "Lic"
            ' Creates the file first when it is missing, so that the following INI writes have a
            ' target.
            If Unicode.UnicodeNaitiFail(Put) = False Then Unicode.UnicodeSozdatFile(Put)
            INI.IniSetString(Put, Sekzia, "StartData", StartData, True)
            INI.IniSetString(Put, Sekzia, "EndData", EndData, True)
            INI.IniSetString(Put, Sekzia, "EndDay", EndDay, True)
            INI.IniSetString(Put, Sekzia, "SN", SerialNumber, True)

            Dim Name As String = Environment.UserName
            INI.IniSetString(Put, Sekzia, "UserName", Name, True)
            Dim ComputerName As String = Environment.MachineName
            INI.IniSetString(Put, Sekzia, "ComputerName", ComputerName, True)
        End If
    End Sub

End Module
