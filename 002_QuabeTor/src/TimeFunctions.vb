' Turns the out, off, on and in clock times typed on the main form into flight (off to on) and
' block (out to in) durations, written back to the form either as H:MM or as decimal hours in
' tenths. A registry string chooses the format for each duration, and a second registry value
' chooses the table that maps leftover minutes to tenths. Both duration paths treat an end time
' earlier than its start as crossing midnight and add a day. The module also holds helpers that
' move a date back to the start of its minute, month, quarter, half year or year.
Imports Microsoft.Win32
Module TimeFunctions
#Region " Handle BCC Time change times from SYstem Settings "

    ''' <summary>
    ''' Reads all four times first, then fills txtFlight from off and on, and txtBlock plus tbtBlock
    ''' from out and in; a blank end of either pair makes that output blank rather than zero.
    ''' </summary>
    Public Sub FigureTimes()
        Dim sPrefs As String
        Dim lngRetVal As Object
        Dim regKey As RegistryKey


        Dim tmeBlockOut As String = frmMain.txtOut.TimeString
        Dim tmeBlockOff As String = frmMain.txtOff.TimeString
        Dim tmeBlockOn As String = frmMain.txtOn.TimeString
        Dim tmeBlockIn As String = frmMain.txtIn.TimeString

        ' OpenSubKey opens the key read-only. "101" is used when the key or TimePref is absent.
        regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        If regKey Is Nothing Then
            sPrefs = "101"
        Else
            sPrefs = regKey.GetValue("TimePref", "101")
            regKey.Close()
        End If

        ' The first character of TimePref chooses the flight format: "0" gives H:MM, anything else
        ' gives decimal tenths, so the default "101" shows flight time in tenths.
        If Mid(sPrefs, 1, 1) = "0" Then
            If tmeBlockOff = "" Or tmeBlockOn = "" Then
                lngRetVal = ""
            Else
                lngRetVal = FindBlockTimeHHmm(tmeBlockOff, tmeBlockOn)
            End If
            frmMain.txtFlight.Text = lngRetVal

        Else
            If tmeBlockOn = "" Or tmeBlockOff = "" Then
                lngRetVal = ""
            Else
                lngRetVal = FindFlightTime(tmeBlockOff, tmeBlockOn)
            End If
            frmMain.txtFlight.Text = lngRetVal
        End If

        ' The second character does the same for block time, so the default "101" shows block time
        ' as H:MM; the third character is not read here.
        If Mid(sPrefs, 2, 1) = "0" Then
            If tmeBlockOut = "" Or tmeBlockIn = "" Then
                lngRetVal = ""
            Else
                lngRetVal = FindBlockTimeHHmm(tmeBlockOut, tmeBlockIn)
            End If
            frmMain.txtBlock.Text = lngRetVal
            frmMain.tbtBlock.TimeString = lngRetVal
        Else
            If tmeBlockOut = "" Or tmeBlockIn = "" Then
                lngRetVal = ""
            Else
                lngRetVal = FindFlightTime(tmeBlockOut, tmeBlockIn)
            End If
            frmMain.txtBlock.Text = lngRetVal
            frmMain.tbtBlock.TimeString = lngRetVal

        End If


    End Sub

    Public Function FindBlockTimeEasy(ByVal OutTime As String, ByVal InTime As String) As String

    End Function
    ''' <summary>
    ''' Returns the time from tmeOff to tmeOn as H:MM, or "0:00" when either is blank.
    ''' </summary>
    Public Function FindBlockTimeHHmm(ByVal tmeOff As String, ByVal tmeOn As String) As String
        Dim lngRetVal As Object
        Dim dtmRetVal As Date

        If tmeOff = "" Or tmeOn = "" Then
            FindBlockTimeHHmm = "0:00"
        Else

            lngRetVal = DateDiff("n", tmeOff, tmeOn)
            ' A negative count means the end is past midnight. Example: off "23:30" and on "01:15"
            ' give -1335; moving on one day later gives 105 minutes, shown as "1:45".
            If lngRetVal < 0 Then
                dtmRetVal = DateAdd(DateInterval.Day, 1, TimeValue(tmeOn))
                lngRetVal = DateDiff("n", tmeOff, dtmRetVal)
            End If

            FindBlockTimeHHmm = ConvertMinutesToFlighTimeString(lngRetVal)

        End If


    End Function
    ''' <summary>
    ''' The strings passed in by FigureTimes are converted to Date on the call, then the minute
    ''' count is turned into tenths.
    ''' </summary>
    Public Function FindFlightTime(ByVal TakeOffTime As Date, ByVal LandingTime As Date) As String

        FindFlightTime = MinutesToHoursTenths(OffToOnMinutes(TakeOffTime, LandingTime))
    End Function
    ''' <summary>
    ''' Returns whole minutes from TakeOffTime to LandingTime, or 0 when either is not a date; an
    ''' earlier landing counts as the next day, so time-only input gives 0 to 1439.
    ''' </summary>
    Public Function OffToOnMinutes(Optional ByVal TakeOffTime As Object = "Null", Optional ByVal LandingTime As Object = "Null") As Integer

        Dim lngRetVal As Object

        If Not IsDate(TakeOffTime) Or Not IsDate(LandingTime) Then
            OffToOnMinutes = 0
            Exit Function
        Else
            TakeOffTime = CDate(TakeOffTime)
            LandingTime = CDate(LandingTime)

            lngRetVal = DateDiff("n", TakeOffTime, LandingTime)

            If lngRetVal < 0 Then
                LandingTime = DateAdd(DateInterval.Day, 1, CDate(LandingTime))
                lngRetVal = DateDiff("n", TakeOffTime, LandingTime)
            End If


            OffToOnMinutes = lngRetVal
        End If

    End Function
    ''' <summary>
    ''' Splits minutes into hours by integer division and a remainder, e.g. 65 becomes "1:05"; hours
    ''' use digit grouping, so 60000 becomes "1,000:00" with the culture's group separator.
    ''' </summary>
    Public Function ConvertMinutesToFlighTimeString(Optional ByVal lngMinutes As Long = 0) As String

        Dim strHours As Object
        Dim strMinutes As Object
        Dim strRetVal As Object
        Dim strSeperator As String = ":"

        Try

        Catch ex As Exception
        End Try


        If IsDBNull(lngMinutes) Then
            Return "0" & strSeperator & "00"
        End If

        strHours = FormatNumber((lngMinutes \ 60), 0, TriState.UseDefault, TriState.UseDefault, TriState.True)
        If (Len(strHours) = 0) Then
            strHours = "0"
        End If
        strMinutes = FormatNumber((lngMinutes Mod 60), 0, TriState.False, TriState.False, TriState.False)
        If (Len(strMinutes) = 0) Then
            strMinutes = "00"
        End If
        If Len(strMinutes) = 1 Then
            strMinutes = "0" & strMinutes
        End If
        strRetVal = strHours & strSeperator & strMinutes

        ConvertMinutesToFlighTimeString = strRetVal

    End Function
    ''' <summary>
    ''' Gives minutes as decimal hours with one place: hours come from integer division, the
    ''' remainder is mapped to a tenth by MinutesToTenthsText, and a remainder that maps to a full
    ''' hour adds one hour instead.
    ''' </summary>
    Public Function MinutesToHoursTenths(Optional ByVal intMinutes As Integer = 0, Optional ByVal HardTime As Boolean = False) As String

        Dim sPrefs As String
        Dim lngRetVal As Object
        Dim dblRetVal As Object
        Dim objTimeTable As Object

        Dim regKey As RegistryKey
        ' TimeTable chooses the minute-to-tenth table; "1" is used when the key or value is
        ' absent, and HardTime forces "1" whatever the registry holds.
        regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        If regKey Is Nothing Then
            sPrefs = "1"
        Else
            sPrefs = regKey.GetValue("TimeTable", "1")
            regKey.Close()
        End If

        If HardTime = True Then
            objTimeTable = "1"
        Else
            objTimeTable = sPrefs
        End If


        If IsDBNull(intMinutes) Then
            Return CStr(MinutesToHoursTenths = Format(0, "##,##0.0"))
        End If
        lngRetVal = intMinutes \ 60
        dblRetVal = intMinutes Mod 60

        dblRetVal = MinutesToTenthsText(dblRetVal, objTimeTable)

        ' Example: 115 minutes under table "1" leaves 55, which reaches the last bound, so the
        ' result is 2.0.
        If dblRetVal = "1" Then
            MinutesToHoursTenths = Format(Val(lngRetVal) + 1, "##,##0.0")
        Else
            ' Val reads "." as the decimal point in any culture, so joining hours and ".N" parses
            ' reliably. Example under table "1": 105 minutes is 1 hour and 45, which falls in 43
            ' to 48 and gives ".8", so "1.8".
            MinutesToHoursTenths = Format(Val(lngRetVal & dblRetVal), "##,##0.0")
        End If


    End Function
    ''' <summary>
    ''' Maps a remainder of 0 to 59 minutes to ".0" through ".9", or to "1" for a full hour. arrList
    ''' entries pair up: index 0 tops band .0, indexes 1 and 2 bound .1, 3 and 4 bound .2, and so
    ''' on, with index 19 the lowest minute that becomes "1". Bands are tested in order, so the
    ''' first match wins.
    ''' </summary>
    Public Function MinutesToTenthsText(ByVal MinuteTime As Object, ByVal TimeTablePref As Object) As String
        Dim RetVal As String
        Dim arrList As New ArrayList
        Dim sSeparator As String = "."

        '   each case represents a timetable
        Select Case TimeTablePref
            ' The registry string is compared numerically, so "1" selects Case 1. Table 0, and any
            ' other value using the same bounds, rounds to the nearest tenth: 0 to 2 is .0, 3 to 8
            ' is .1, 27 to 33 is .5, and 58 or 59 give a full hour.
            Case 0
                arrList.Add(2)
                arrList.Add(3)
                arrList.Add(8)
                arrList.Add(9)
                arrList.Add(14)
                arrList.Add(15)
                arrList.Add(20)
                arrList.Add(21)
                arrList.Add(26)
                arrList.Add(27)
                arrList.Add(33)
                arrList.Add(34)
                arrList.Add(39)
                arrList.Add(40)
                arrList.Add(45)
                arrList.Add(46)
                arrList.Add(51)
                arrList.Add(52)
                arrList.Add(57)
                arrList.Add(58)
            ' Table 1 counts any part of a six-minute step as a whole tenth: 0 is .0, 1 to 6 is .1
            ' because 0 is caught by the first test, 49 to 54 is .9, and 55 to 59 give a full
            ' hour.
            Case 1
                arrList.Add(0)
                arrList.Add(0)
                arrList.Add(6)
                arrList.Add(7)
                arrList.Add(12)
                arrList.Add(13)
                arrList.Add(18)
                arrList.Add(19)
                arrList.Add(24)
                arrList.Add(25)
                arrList.Add(30)
                arrList.Add(31)
                arrList.Add(36)
                arrList.Add(37)
                arrList.Add(42)
                arrList.Add(43)
                arrList.Add(48)
                arrList.Add(49)
                arrList.Add(54)
                arrList.Add(55)
            Case Else
                arrList.Add(2)
                arrList.Add(3)
                arrList.Add(8)
                arrList.Add(9)
                arrList.Add(14)
                arrList.Add(15)
                arrList.Add(20)
                arrList.Add(21)
                arrList.Add(26)
                arrList.Add(27)
                arrList.Add(33)
                arrList.Add(34)
                arrList.Add(39)
                arrList.Add(40)
                arrList.Add(45)
                arrList.Add(46)
                arrList.Add(51)
                arrList.Add(52)
                arrList.Add(57)
                arrList.Add(58)
        End Select

        If MinuteTime <= arrList(0) Then
            RetVal = sSeparator & "0"
        ElseIf MinuteTime >= arrList(1) And MinuteTime <= arrList(2) Then
            RetVal = sSeparator & "1"
        ElseIf MinuteTime >= arrList(3) And MinuteTime <= arrList(4) Then
            RetVal = sSeparator & "2"
        ElseIf MinuteTime >= arrList(5) And MinuteTime <= arrList(6) Then
            RetVal = sSeparator & "3"
        ElseIf MinuteTime >= arrList(7) And MinuteTime <= arrList(8) Then
            RetVal = sSeparator & "4"
        ElseIf MinuteTime >= arrList(9) And MinuteTime <= arrList(10) Then
            RetVal = sSeparator & "5"
        ElseIf MinuteTime >= arrList(11) And MinuteTime <= arrList(12) Then
            RetVal = sSeparator & "6"
        ElseIf MinuteTime >= arrList(13) And MinuteTime <= arrList(14) Then
            RetVal = sSeparator & "7"
        ElseIf MinuteTime >= arrList(15) And MinuteTime <= arrList(16) Then
            RetVal = sSeparator & "8"
        ElseIf MinuteTime >= arrList(17) And MinuteTime <= arrList(18) Then
            RetVal = sSeparator & "9"
        ElseIf MinuteTime >= arrList(19) Then
            RetVal = "1"
        End If

        Return RetVal
    End Function
#End Region

    ''' <summary>
    ''' Clears hours and minutes, then steps back to day 1 of the same month.
    ''' </summary>
    Public Function BOM(ByVal D As Date) As Date
        ' Beginning of Month
        D = DateAdd(DateInterval.Hour, -DatePart(DateInterval.Hour, D), D)
        D = DateAdd(DateInterval.Minute, -DatePart(DateInterval.Minute, D), D)
        BOM = DateAdd("d", 1 - DatePart("d", D), D)
    End Function
    ''' <summary>
    ''' Drops the ticks below a whole minute, e.g. 10:15:42.5 becomes 10:15:00.
    ''' </summary>
    Public Function BOMinute(ByVal D As DateTime) As DateTime
        Return D.AddTicks(-(D.Ticks Mod TimeSpan.TicksPerMinute))
    End Function
    Public Function BOQ(ByVal D As Date) As Date
        ' Beginning of Quarter
        D = DateAdd(DateInterval.Hour, -DatePart(DateInterval.Hour, D), D)
        D = DateAdd(DateInterval.Minute, -DatePart(DateInterval.Minute, D), D)
        ' The day is set to 1 first, so the month shift cannot clamp; the shift is 3*(q-1)+1 minus
        ' the month, e.g. 17 August is quarter 3, giving -1 and so 1 July.
        BOQ = DateAdd("m", 3 * (DatePart("q", D) - 1) + 1 - DatePart("m", D), DateAdd("d", 1 - DatePart("d", D), D))
    End Function
    Public Function BOH(ByVal D As Date) As Date
        ' Beginning of 1/2 year
        D = DateAdd(DateInterval.Hour, -DatePart(DateInterval.Hour, D), D)
        D = DateAdd(DateInterval.Minute, -DatePart(DateInterval.Minute, D), D)
        ' Quarters 1 and 2 go to 1 January and later ones to 1 July. The day offset uses the
        ' original day, yet it still lands on day 1, because January and July have 31 days and the
        ' month move never clamps.
        If DatePart("q", D) <= 2 Then
            BOH = DateAdd("d", 1 - DatePart("d", D), DateAdd("m", 1 - DatePart("m", D), D))
        Else
            BOH = DateAdd("d", 1 - DatePart("d", D), DateAdd("m", 7 - DatePart("m", D), D))
        End If
    End Function
    Public Function BOY(ByVal D As Date) As Date
        ' Beginning of Year
        D = DateAdd(DateInterval.Hour, -DatePart(DateInterval.Hour, D), D)
        D = DateAdd(DateInterval.Minute, -DatePart(DateInterval.Minute, D), D)
        ' Uses the same month-then-day move as the first half year, ending on 1 January.
        BOY = DateAdd("d", 1 - DatePart("d", D), DateAdd("m", 1 - DatePart("m", D), D))
    End Function
End Module
