' Wraps a native licensing library through P/Invoke and turns its raw answers into display text,
' mostly Russian. Each public Get function calls one or two native entry points, treats a nonzero
' status as failure, sets its ByRef ErrorDll flag and returns "Error", or True for the yes/no
' queries, so callers should check ErrorDll rather than parse the text. Time values arrive as
' Int64, where 0 and -1 are handled as special cases before any conversion. Dates are read as
' Windows file times and durations as 100-nanosecond TimeSpan ticks, with FileTimeToDateTime and
' FileTimeToTimeSpan doing the final formatting.
Imports System.Text
Imports System.Runtime.InteropServices

Public Module ModulLicenseHelper

    ''' <summary>
    ''' Every native entry point returns a status code, with 0 meaning success, and delivers its
    ''' value through the Out ByRef argument. Cdecl has to match how the library exports these
    ''' functions.
    ''' </summary>
    <DllImport("ifyxeruq.dll", EntryPoint:="PSA_GetLicenseExpirationDateTime", CallingConvention:=CallingConvention.Cdecl)>
    Function PSA_GetLicenseExpirationDateTime(<Out()> ByRef licenseExpirationDateTime As Int64) As UInt32
    End Function

    <DllImport("ifyxeruq.dll", EntryPoint:="PSA_IsDemoMode", CallingConvention:=CallingConvention.Cdecl)>
    Public Function PSA_IsDemoMode(<Out()> ByRef isDemoMode As Boolean) As UInt32
    End Function

    <DllImport("ifyxeruq.dll", EntryPoint:="PSA_GetLicenseCreationDateTime", CallingConvention:=CallingConvention.Cdecl)>
    Function PSA_GetLicenseCreationDateTime(<Out()> ByRef licenseCreationDateTime As Int64) As UInt32
    End Function

    <DllImport("ifyxeruq.dll", EntryPoint:="PSA_GetLicenseLifeTimeLimit", CallingConvention:=CallingConvention.Cdecl)>
    Function PSA_GetLicenseLifeTimeLimit(<Out()> ByRef licenseLifeTimeLimit As Int64) As UInt32
    End Function

    <DllImport("ifyxeruq.dll", EntryPoint:="PSA_GetRemainingExecutionTime", CallingConvention:=CallingConvention.Cdecl)>
    Function PSA_GetRemainingExecutionTime(<Out()> ByRef remainingExecutionTime As Int64) As UInt32
    End Function

    <DllImport("ifyxeruq.dll", EntryPoint:="PSA_GetRemainingExecutionTimeAtStart", CallingConvention:=CallingConvention.Cdecl)>
    Function PSA_GetRemainingExecutionTimeAtStart(<Out()> ByRef remainingExecutionTimeAtStart As Int64) As UInt32
    End Function

    <DllImport("ifyxeruq.dll", EntryPoint:="PSA_IsTrialMode", CallingConvention:=CallingConvention.Cdecl)>
    Function PSA_IsTrialMode(<Out()> ByRef isTrialMode As Boolean) As UInt32
    End Function

    <DllImport("ifyxeruq.dll", EntryPoint:="PSA_GetLicenseStartDateTime", CallingConvention:=CallingConvention.Cdecl)>
    Function PSA_GetLicenseStartDateTime(<Out()> ByRef licenseStartDateTime As Int64) As UInt32
    End Function

    <DllImport("ifyxeruq.dll", EntryPoint:="PSA_GetTimeToLicenseExpiration", CallingConvention:=CallingConvention.Cdecl)>
    Function PSA_GetTimeToLicenseExpiration(<Out()> ByRef timeToLicenseExpiration As Int64) As UInt32
    End Function

    ''' <summary>
    ''' Unicode marshals the StringBuilder as UTF-16 text, and the buffer capacity is passed by
    ''' reference alongside it.
    ''' </summary>
    <DllImport("ifyxeruq.dll", EntryPoint:="PSA_GetLicenseSerialNumber", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.Cdecl)>
    Function PSA_GetLicenseSerialNumber(<Out()> ByVal serialNumberBuffer As StringBuilder, ByRef serialNumberBufferSize As UInt32) As UInt32
    End Function

    <DllImport("ifyxeruq.dll", EntryPoint:="PSA_IsLicenseExpired", CallingConvention:=CallingConvention.Cdecl)>
    Function PSA_IsLicenseExpired(<Out()> ByRef isLicenseExpired As Boolean, updateRunTimeData As Boolean) As UInt32
    End Function

    ''' <summary>
    ''' Returns the demo flag as reported. Both a nonzero status and an exception set ErrorDll and
    ''' return True, so a failed query is treated the same as demo mode.
    ''' </summary>
    Public Function GetDemoModeInfo(ByRef ErrorDll As Boolean) As Boolean
        Try
            ErrorDll = False
            Dim isDemoMode As Boolean = False
            Dim result = PSA_IsDemoMode(isDemoMode)
            
            If result = 0 Then
                If isDemoMode Then
                    Return True
                Else
                    Return False
                End If
            Else
                ErrorDll = True
                Return True
            End If
        Catch ex As Exception
            ErrorDll = True
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Although declared As String, this returns Boolean values, so callers receive the text "True"
    ''' or "False". A failed query also yields "True".
    ''' </summary>
    Public Function GetTrialModeInfo(ByRef ErrorDll As Boolean) As String
        Try
            ErrorDll = False
            Dim isTrialMode As Boolean = False
            Dim result = PSA_IsTrialMode(isTrialMode)
            
            If result = 0 Then
                If isTrialMode Then
                    Return True
                Else
                    Return False
                End If
            Else
                ErrorDll = True
                Return True
            End If
        Catch ex As Exception
            ErrorDll = True
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Unlike the functions below, this passes the raw value straight to FileTimeToDateTime. A
    ''' creation time of 0 therefore comes back as "Не установлено (0)" with ErrorDll False, not as
    ''' "Error".
    ''' </summary>
    Public Function GetLicenseCreationInfo(ByRef ErrorDll As Boolean) As String
        Try
            ErrorDll = False
            Dim licenseCreationDateTime As Int64 = 0
            Dim result = PSA_GetLicenseCreationDateTime(licenseCreationDateTime)
            
            If result = 0 Then
                Return FileTimeToDateTime(licenseCreationDateTime)
            Else
                ErrorDll = True
                Return "Error"
            End If
        Catch ex As Exception
            ErrorDll = True
            Return "Error"
        End Try
    End Function

    Public Function GetLicenseExpirationInfo(ByRef ErrorDll As Boolean) As String
        Try
            ErrorDll = False
            Dim licenseExpirationDateTime As Int64 = 0
            Dim result = PSA_GetLicenseExpirationDateTime(licenseExpirationDateTime)
            
            If result = 0 Then
                ' Special values are checked first: 0 gives "0", -1 gives "∞", and any other
                ' negative value is an error. Only positive values reach the date conversion.
                If licenseExpirationDateTime = 0 Then
                    Return "0"
                ElseIf licenseExpirationDateTime = -1 Then
                    Return "∞"
                ElseIf licenseExpirationDateTime > 0 Then
                    ' FileTimeToDateTime catches its own conversion failures and returns message
                    ' text. An out-of-range file time therefore shows that text while ErrorDll
                    ' stays False.
                    Try
                        Return FileTimeToDateTime(licenseExpirationDateTime)
                    Catch ex As Exception
                        ErrorDll = True
                        Return "Error"
                    End Try
                Else
                    ErrorDll = True
                    Return "Error"
                End If
            Else
                ErrorDll = True
                Return "Error"
            End If
        Catch ex As Exception
            ErrorDll = True
            Return "Error"
        End Try
    End Function
    
    ''' <summary>
    ''' The lifetime limit is read as TimeSpan ticks, not as a file time, and is reported as a whole
    ''' number of days.
    ''' </summary>
    Public Function GetLicenseLifeTimeInfo(ByRef ErrorDll As Boolean) As String
        Try
            ErrorDll = False
            Dim licenseLifeTimeLimit As Int64 = 0
            Dim result = PSA_GetLicenseLifeTimeLimit(licenseLifeTimeLimit)
            
            If result = 0 Then
                If licenseLifeTimeLimit = 0 Then
                    Return "0"
                ElseIf licenseLifeTimeLimit = -1 Then
                    Return "∞"
                ElseIf licenseLifeTimeLimit > 0 Then
                    Try
                        Dim lifeTimeSpan As TimeSpan = TimeSpan.FromTicks(licenseLifeTimeLimit)
                        ' Days truncates to whole days, and a positive count is then reduced by
                        ' one. For example, ticks for 30 days 5 hours give 30, shown as "29 дн.".
                        ' A limit under one day gives 0 and stays 0.
                        Dim days As Integer = lifeTimeSpan.Days
                        If days > 0 Then
                            days = days - 1
                        End If
                        Return String.Format("{0} дн.", days)
                    Catch ex As Exception
                        ErrorDll = True
                        Return "Error"
                    End Try
                Else
                    ErrorDll = True
                    Return "Error"
                End If
            Else
                ErrorDll = True
                Return "Error"
            End If
        Catch ex As Exception
            ErrorDll = True
            Return "Error"
        End Try
    End Function

    ''' <summary>
    ''' Reports the time left until expiry in days, floored to one decimal place.
    ''' </summary>
    Public Function GetLicenseExpirationDay(ByRef ErrorDll As Boolean) As String
        Try
            ErrorDll = False
            Dim TimeToLicenseExpiration As Int64 = 0
            
            Dim result = PSA_GetTimeToLicenseExpiration(TimeToLicenseExpiration)
            
            If result = 0 Then
                If TimeToLicenseExpiration = 0 Then
                    Return "0"
                ElseIf TimeToLicenseExpiration = -1 Then
                    Return "∞"
                ElseIf TimeToLicenseExpiration > 0 Then
                    Try
                        ' For example, 3.78 days becomes 37.8, floors to 37 and returns 3.7, which
                        ' displays as "3,7". ToString uses the current culture, so the Replace
                        ' only changes output where the separator is a dot.
                        Return (Math.Floor(TimeSpan.FromTicks(TimeToLicenseExpiration).TotalDays * 10) / 10).ToString.Replace(".", ",")
                    Catch ex As Exception
                        ErrorDll = True
                        Return "Error"
                    End Try
                Else
                    ErrorDll = True
                    Return "Error"
                End If
            Else
                ErrorDll = True
                Return "Error"
            End If
        Catch ex As Exception
            ErrorDll = True
            Return "Error"
        End Try
    End Function

    ''' <summary>
    ''' Uses the same special-value handling as GetLicenseExpirationInfo. GetLicenseDatesInfo labels
    ''' this value "этот ПК".
    ''' </summary>
    Public Function GetLicenseStartInfo(ByRef ErrorDll As Boolean) As String
        Try
            ErrorDll = False
            Dim licenseStartDateTime As Int64 = 0
            Dim result = PSA_GetLicenseStartDateTime(licenseStartDateTime)
            If result = 0 Then
                If licenseStartDateTime = 0 Then
                    Return "0"
                ElseIf licenseStartDateTime = -1 Then
                    Return "∞"
                ElseIf licenseStartDateTime > 0 Then
                    Try
                        Return FileTimeToDateTime(licenseStartDateTime)
                    Catch ex As Exception
                        ErrorDll = True
                        Return "Error"
                    End Try
                Else
                    ErrorDll = True
                    Return "Error"
                End If
            Else
                ErrorDll = True
                Return "Error"
            End If
        Catch ex As Exception
            ErrorDll = True
            Return "Error"
        End Try
    End Function

    Public Function GetSerialNumberInfo(ByRef ErrorDll As Boolean) As String
        Try
            ErrorDll = False
            ' A 512-character buffer is allocated, and its size is sent ByRef together with it.
            Dim bufferSize As UInt32 = 512
            Dim serialNumberBuffer As New StringBuilder(CInt(bufferSize))
            Dim result = PSA_GetLicenseSerialNumber(serialNumberBuffer, bufferSize)
            
            If result = 0 Then
                ' Trailing null characters and surrounding whitespace are removed first. Only a
                ' 26-character serial is accepted, regrouped as 2-6-6-6-6 (2 + 4×6 = 26) with
                ' hyphens, and any other length is treated as an error.
                Dim serialNumber As String = serialNumberBuffer.ToString().TrimEnd(ControlChars.NullChar).Trim()
                If serialNumber.Length = 26 Then
                    Return String.Format("{0}-{1}-{2}-{3}-{4}", serialNumber.Substring(0, 2), serialNumber.Substring(2, 6), serialNumber.Substring(8, 6), serialNumber.Substring(14, 6), serialNumber.Substring(20, 6))
                Else
                    ErrorDll = True
                    Return "Error"
                End If
            Else
                ErrorDll = True
                Return "Error"
            End If
        Catch ex As Exception
            ErrorDll = True
            Return "Error"
        End Try
    End Function

    ''' <summary>
    ''' Passes True for updateRunTimeData. Like GetTrialModeInfo, the Boolean results are returned
    ''' as "True" or "False" text, and a failure is reported as expired.
    ''' </summary>
    Public Function GetLicenseExpiredInfo(ByRef ErrorDll As Boolean) As String
        Try
            ErrorDll = False
            Dim IsLicenseExpired As Boolean = False
            Dim result = PSA_IsLicenseExpired(IsLicenseExpired, True)
            
            If result = 0 Then
                If IsLicenseExpired Then
                    Return True
                Else
                    Return False
                End If
            Else
                ErrorDll = True
                Return True
            End If
        Catch ex As Exception
            ErrorDll = True
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Measures elapsed days from the license creation time to now, using local time via
    ''' FromFileTime, and compares them with the lifetime limit. Only a successful creation query
    ''' with a positive value, followed by a limit of -1 or a positive limit, returns text. Every
    ''' other path falls through to the shared error return.
    ''' </summary>
    Public Function GetLicenseLifeTimeFromFirstActivation(ByRef ErrorDll As Boolean) As String
        Try
            ErrorDll = False
            Dim creationDateTime As Int64 = 0
            Dim creationResult = PSA_GetLicenseCreationDateTime(creationDateTime)
            
            If creationResult = 0 AndAlso creationDateTime > 0 Then
                Dim currentDate As DateTime = DateTime.Now
                Dim firstActivationDate As DateTime = DateTime.FromFileTime(creationDateTime)
                Dim passedDays As Double = (currentDate - firstActivationDate).TotalDays
                
                Dim licenseLifeTimeLimit As Int64 = 0
                Dim lifeTimeResult = PSA_GetLicenseLifeTimeLimit(licenseLifeTimeLimit)
                
                If lifeTimeResult = 0 Then
                    If licenseLifeTimeLimit = -1 Then
                        Return String.Format("∞ (бессрочно, активно {0} дн.)", Math.Floor(passedDays))
                    ElseIf licenseLifeTimeLimit > 0 Then
                        Dim lifeTimeSpan As TimeSpan = TimeSpan.FromTicks(licenseLifeTimeLimit)
                        ' Applies the same minus-one adjustment as GetLicenseLifeTimeInfo, so both
                        ' functions report the same total.
                        Dim totalLifeDays As Integer = lifeTimeSpan.Days
                        If totalLifeDays > 0 Then
                            totalLifeDays = totalLifeDays - 1
                        End If
                        ' For example, a 30-day limit gives 29 days, and a creation 10.25 days ago
                        ' leaves 18.75. That rounds to 18.8 and shows "18.8 of 29, 10 passed",
                        ' with the separator taken from the current culture.
                        Dim remainingDays As Double = totalLifeDays - passedDays
                        
                        ' Exactly zero remaining days also counts as expired. For example, 29
                        ' total days with 31.5 passed gives -2.5, which floors to -3 and displays
                        ' as expired 3 days ago.
                        If remainingDays <= 0 Then
                            Return String.Format("0 дн. (ИСТЕКЛА {0} дн. назад, было {1} дн.)", Math.Abs(Math.Floor(remainingDays)), totalLifeDays)
                        Else
                            Return String.Format("{0} дн. из {1} дн. (прошло {2} дн.)", Math.Round(remainingDays, 1), totalLifeDays, Math.Floor(passedDays))
                        End If
                    End If
                End If
            End If
            
            ' Reached when the creation query fails or returns a value of 0 or less, when the
            ' lifetime query fails, or when the limit is 0 or below -1.
            ErrorDll = True
            Return "Error"
        Catch ex As Exception
            ErrorDll = True
            Return "Error"
        End Try
    End Function

    ''' <summary>
    ''' Combines the first activation date and the start date on this computer into one line joined
    ''' by " | ". Both native calls must succeed, or the whole result is "Error".
    ''' </summary>
    Public Function GetLicenseDatesInfo(ByRef ErrorDll As Boolean) As String
        Try
            ErrorDll = False
            Dim creationTimeValue As Int64 = 0
            Dim createStatus = PSA_GetLicenseCreationDateTime(creationTimeValue)

            Dim startTimeValue As Int64 = 0
            Dim startOnThisComputerStatus = PSA_GetLicenseStartDateTime(startTimeValue)

            If createStatus = 0 And startOnThisComputerStatus = 0 Then
                Dim result As New List(Of String)()
                
                ' A value below -1 adds nothing for that part, so the output can have fewer
                ' segments.
                If creationTimeValue > 0 Then
                    result.Add(String.Format("первая: {0}", FileTimeToDateTime(creationTimeValue)))
                ElseIf creationTimeValue = 0 Then
                    result.Add("первая: не активирована")
                ElseIf creationTimeValue = -1 Then
                    result.Add("первая: бессрочно")
                End If

                If startTimeValue > 0 Then
                    result.Add(String.Format("этот ПК: {0}", FileTimeToDateTime(startTimeValue)))
                ElseIf startTimeValue = 0 Then
                    result.Add("этот ПК: не активирована")
                ElseIf startTimeValue = -1 Then
                    result.Add("этот ПК: бессрочно")
                End If

                ' The difference is added only when both dates are positive, they differ, and the
                ' start is later than the creation. For example, a start 3.5 days after creation
                ' adds "разница: 3.5 дн.".
                If creationTimeValue > 0 And startTimeValue > 0 And creationTimeValue <> startTimeValue Then
                    Dim diff As TimeSpan = DateTime.FromFileTime(startTimeValue) - DateTime.FromFileTime(creationTimeValue)
                    If diff.TotalDays > 0 Then
                        result.Add(String.Format("разница: {0} дн.", Math.Round(diff.TotalDays, 1)))
                    End If
                End If

                Return String.Join(" | ", result)
            Else
                ErrorDll = True
                Return "Error"
            End If
        Catch ex As Exception
            ErrorDll = True
            Return "Error"
        End Try
    End Function

    ''' <summary>
    ''' FromFileTime converts the UTC file time to local time before formatting it as dd.MM.yyyy
    ''' HH:mm:ss. A value outside the DateTime range returns the exception message instead of
    ''' throwing.
    ''' </summary>
    Public Function FileTimeToDateTime(fileTime As Int64) As String
        If fileTime = 0 Then
            Return "Не установлено (0)"
        ElseIf fileTime = -1 Then
            Return "Не ограничено (-1)"
        ElseIf fileTime < 0 Then
            Return String.Format("Отрицательное значение: {0}", fileTime)
        Else
            Try
                Return DateTime.FromFileTime(fileTime).ToString("dd.MM.yyyy HH:mm:ss")
            Catch ex As Exception
                Return String.Format("Ошибка конвертации: {0}", ex.Message)
            End Try
        End If
    End Function

    ''' <summary>
    ''' Despite the name, the value is passed to TimeSpan.FromTicks, so it is treated as
    ''' 100-nanosecond ticks.
    ''' </summary>
    Public Function FileTimeToTimeSpan(fileTime As Int64) As String
        If fileTime = 0 Then
            Return "0"
        ElseIf fileTime = -1 Then
            Return "Не ограничено"
        ElseIf fileTime < 0 Then
            Return String.Format("Отрицательное значение: {0}", fileTime)
        Else
            Try
                Dim ticks As Int64 = fileTime \ 10
                Dim spanValue As TimeSpan = TimeSpan.FromTicks(fileTime)
                
                ' The largest unit that reaches at least 1 is chosen, rounded to two decimal
                ' places. For example, 9e11 ticks is 25 hours, which shows as "1.04 дней".
                If spanValue.TotalDays >= 1 Then
                    Return String.Format("{0} дней", Math.Round(spanValue.TotalDays, 2))
                ElseIf spanValue.TotalHours >= 1 Then
                    Return String.Format("{0} часов", Math.Round(spanValue.TotalHours, 2))
                ElseIf spanValue.TotalMinutes >= 1 Then
                    Return String.Format("{0} минут", Math.Round(spanValue.TotalMinutes, 2))
                Else
                    Return String.Format("{0} секунд", Math.Round(spanValue.TotalSeconds, 2))
                End If
            Catch ex As Exception
                Return String.Format("Error: {0}", ex.Message)
            End Try
        End If
    End Function

End Module
