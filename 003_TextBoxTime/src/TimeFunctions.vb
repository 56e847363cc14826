' Converts between typed clock-style text, minute counts and decimal hours. FormatStripper strips
' separators from typed input, and ConvertHHMMtoMin parses what remains into a minute total. The
' other functions turn a minute total back into 24-hour "HH:mm" text, uncapped hours-and-minutes
' text, or hours with one decimal place of tenths. The three minute-to-text functions treat -1 as
' "no value" and return an empty string. MinutesToHoursTenths depends on MinutesToTenthsText,
' whose rounding table is picked from a registry setting.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Module TimeFunctions

    ''' <summary>
    ''' Removes every space, colon, period and comma, so "1:30", "1.30" and "1 30" all become "130".
    ''' Blank or whitespace-only input yields "".
    ''' </summary>
    Public Function FormatStripper(ByVal strIn) As String
        'Add space in []
        Dim strOUT As String
        Dim iter As Integer
        If Trim(strIn) = "" Then
            FormatStripper = ""
        Else
            strOUT = ""
            For iter = 1 To Len(strIn)
                If Mid(strIn, iter, 1) <> " " And Mid(strIn, iter, 1) <> ":" And Mid(strIn, iter, 1) <> "." And Mid(strIn, iter, 1) <> "," Then
                    strOUT = strOUT & Mid(strIn, iter, 1)
                End If
            Next
            FormatStripper = strOUT
        End If
    End Function

    ''' <summary>
    ''' Reads the stripped text as hours followed by two minute digits, so "1:30" gives 90 and
    ''' "12345" gives 123*60+45 = 7425. Minutes are not range-checked ("1:75" gives 135), and the
    ''' stripped text must be digits for CInt to accept it.
    ''' </summary>
    Public Function ConvertHHMMtoMin(ByVal HHMM As String) As Integer
        Dim Min As Integer
        Dim Hour As Integer

        HHMM = FormatStripper(HHMM)

        ' Left-pads to four characters so the Mid below always has at least two hour digits. For
        ' example, "" becomes "0000" (0 minutes) and "5" becomes "0005" (5 minutes); longer input
        ' is left as it is.
        Select Case Len(HHMM)
            Case 0
                HHMM = "0000"
            Case 1
                HHMM = "000" & HHMM
            Case 2
                HHMM = "00" & HHMM
            Case 3
                HHMM = "0" & HHMM
        End Select

        Min = CInt(Right(HHMM, 2))
        Hour = CInt(Mid(HHMM, 1, Len(HHMM) - 2))
        ConvertHHMMtoMin = (Hour * 60) + Min
    End Function

    Public Function ConvertMinutesToClockString(Optional ByVal lngMinutes As Integer = 0) As String
        Dim strHour As String
        Dim strMinute As String
        Dim strColon As String
        strColon = ":"
        If lngMinutes = -1 Then
            ConvertMinutesToClockString = ""
            Exit Function
        End If

        Try
            If IsDBNull(lngMinutes) Then
                ConvertMinutesToClockString = "00" & strColon & "00"
            Else
                ' Example: 125 gives hour "2" and minute "5", padded to "02:05". 1500 would give
                ' 25 hours, which is capped to "23", yielding "23:00".
                strHour = lngMinutes \ 60
                If CInt(strHour) > 23 Then strHour = "23"
                If Len(strHour) = 0 Then strHour = "00"
                If Len(strHour) = 1 Then strHour = "0" & strHour
                strMinute = lngMinutes Mod 60
                If CInt(strMinute) > 59 Then strMinute = "59"
                If Len(strMinute) = 0 Then strMinute = "00"
                If Len(strMinute) = 1 Then strMinute = "0" & strMinute
                ' Passing the padded text through CDate and Format produces a 24-hour "HH:mm"
                ' string. Text that CDate cannot parse ends in the Catch, which shows the message
                ' and leaves the result Nothing.
                ConvertMinutesToClockString = Format(CDate(strHour & strColon & strMinute), "HH:mm")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ConvertMinutesToClockString Error")
        End Try

    End Function

    Public Function ConvertMinutesToFlighTimeString(Optional ByVal lngMinutes As Integer = 0) As String
        Dim strHour As String
        Dim strMinute As String
        Dim strColon As String
        ' The third character of the current time formatted as "HH:mm" is the culture's time
        ' separator, so the output follows the user's locale.
        strColon = Mid(Format(Now(), "HH:mm"), 3, 1) '":"
        If lngMinutes = -1 Then
            ConvertMinutesToFlighTimeString = ""
            Exit Function
        End If

        Try
            If IsDBNull(lngMinutes) Then
                ConvertMinutesToFlighTimeString = "00" & strColon & "00"
            Else
                ' Hours are not capped here, so 1500 minutes gives "25:00" and 6000 gives
                ' "100:00". Only single-digit parts are zero-padded.
                strHour = lngMinutes \ 60
                If Len(strHour) = 0 Then strHour = "00"
                If Len(strHour) = 1 Then strHour = "0" & strHour
                strMinute = lngMinutes Mod 60
                If Len(strMinute) = 0 Then strMinute = "00"
                If Len(strMinute) = 1 Then strMinute = "0" & strMinute
                ConvertMinutesToFlighTimeString = strHour & strColon & strMinute
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ConvertMinutesToClockString Error")
        End Try
    End Function

    Public Function MinutesToHoursTenths(Optional ByVal intMinutes As Integer = 0, Optional ByVal HardTime As Boolean = False) As String
        Dim lngHour As Object
        Dim intMinute As Object
        Dim strTimeTable As String

        If intMinutes = -1 Then
            MinutesToHoursTenths = ""
            Exit Function
        End If
        ' The rounding table comes from the TimeTable value under a local-machine registry key. It
        ' defaults to "1" when the key or value is absent, and the key is closed after reading.
        Dim PFLkey As Microsoft.Win32.RegistryKey
        PFLkey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        If PFLkey Is Nothing Then
            strTimeTable = "1"
        Else
            strTimeTable = PFLkey.GetValue("TimeTable", "1")
            PFLkey.Close()
        End If
        Dim tmpMinutesAdd As Object
        Dim tmpTimeTable
        ' HardTime forces table "1" whatever the registry holds.
        If HardTime Then
            tmpTimeTable = "1"
        Else
            tmpTimeTable = strTimeTable
        End If
        If IsDBNull(intMinutes) Then
            MinutesToHoursTenths = Format(0, "#,##0.0")
        Else
            ' Example with table "1": 95 minutes splits into 1 hour and 35 minutes, and 35 maps to
            ' ".6". Val then reads "1.6", which is formatted as "1.6".
            lngHour = intMinutes \ 60
            intMinute = intMinutes Mod 60
            tmpMinutesAdd = MinutesToTenthsText(intMinute, tmpTimeTable)
            ' A result of "1" means the minutes round up to a whole hour. Concatenating it would
            ' give "11" for hour 1 instead of carrying, so the hour is incremented: 58 minutes
            ' gives "1.0".
            If tmpMinutesAdd = "1" Then
                MinutesToHoursTenths = Format(Val(lngHour) + 1, "#,##0.0")
            Else
                ' Val always reads "." as the decimal point whatever the culture, which is why
                ' MinutesToTenthsText builds its text with a fixed ".". Format then applies the
                ' culture's separators.
                MinutesToHoursTenths = Format(Val(lngHour & tmpMinutesAdd), "#,##0.0")
            End If

        End If

    End Function

    ''' <summary>
    ''' Maps a minute of the hour to ".0" through ".9", or to "1" for a full hour. MinuteList holds
    ''' range bounds: tenth N covers MinuteList(2N-1) to MinuteList(2N). Index 0 is the upper bound
    ''' of ".0" and index 19 is the lower bound of "1".
    ''' </summary>
    Public Function MinutesToTenthsText(ByVal MinuteTime, ByVal TimeTablePref) As String
        Dim MinuteList As New ArrayList
        Dim tenthsText, decimalPoint As String
        decimalPoint = "."
        Select Case TimeTablePref
            ' Table 0 rounds to the nearest tenth: 0-2 gives ".0", 3-8 gives ".1", 27-33 gives
            ' ".5" and 58-59 gives a full hour.
            Case 0
                'Hours Tenths (0.)
                MinuteList.Add(2)
                MinuteList.Add(3)
                MinuteList.Add(8)
                MinuteList.Add(9)
                MinuteList.Add(14)
                MinuteList.Add(15)
                MinuteList.Add(20)
                MinuteList.Add(21)
                MinuteList.Add(26)
                MinuteList.Add(27)
                MinuteList.Add(33)
                MinuteList.Add(34)
                MinuteList.Add(39)
                MinuteList.Add(40)
                MinuteList.Add(45)
                MinuteList.Add(46)
                MinuteList.Add(51)
                MinuteList.Add(52)
                MinuteList.Add(57)
                MinuteList.Add(58)
            ' Table 1 rounds any started six-minute block up. Only 0 gives ".0", because the first
            ' two bounds are both 0; 1-6 gives ".1", 31-36 gives ".6" and 55-59 gives a full hour.
            Case 1
                'flight instructors (.0)
                MinuteList.Add(0)
                MinuteList.Add(0)
                MinuteList.Add(6)
                MinuteList.Add(7)
                MinuteList.Add(12)
                MinuteList.Add(13)
                MinuteList.Add(18)
                MinuteList.Add(19)
                MinuteList.Add(24)
                MinuteList.Add(25)
                MinuteList.Add(30)
                MinuteList.Add(31)
                MinuteList.Add(36)
                MinuteList.Add(37)
                MinuteList.Add(42)
                MinuteList.Add(43)
                MinuteList.Add(48)
                MinuteList.Add(49)
                MinuteList.Add(54)
                MinuteList.Add(55)
            ' Any other numeric preference uses the same bounds as table 0.
            Case Else
                'Hiolds TTenths
                MinuteList.Add(2)
                MinuteList.Add(3)
                MinuteList.Add(8)
                MinuteList.Add(9)
                MinuteList.Add(14)
                MinuteList.Add(15)
                MinuteList.Add(20)
                MinuteList.Add(21)
                MinuteList.Add(26)
                MinuteList.Add(27)
                MinuteList.Add(33)
                MinuteList.Add(34)
                MinuteList.Add(39)
                MinuteList.Add(40)
                MinuteList.Add(45)
                MinuteList.Add(46)
                MinuteList.Add(51)
                MinuteList.Add(52)
                MinuteList.Add(57)
                MinuteList.Add(58)
        End Select

        ' The ranges leave no gaps from 0 to 59, so each minute in that span gets a result. A
        ' negative minute takes this first branch and gives ".0".
        If MinuteTime <= MinuteList(0) Then
            tenthsText = decimalPoint & "0"
        ElseIf MinuteTime >= MinuteList(1) And MinuteTime <= MinuteList(2) Then
            tenthsText = decimalPoint & "1"
        ElseIf MinuteTime >= MinuteList(3) And MinuteTime <= MinuteList(4) Then
            tenthsText = decimalPoint & "2"
        ElseIf MinuteTime >= MinuteList(5) And MinuteTime <= MinuteList(6) Then
            tenthsText = decimalPoint & "3"
        ElseIf MinuteTime >= MinuteList(7) And MinuteTime <= MinuteList(8) Then
            tenthsText = decimalPoint & "4"
        ElseIf MinuteTime >= MinuteList(9) And MinuteTime <= MinuteList(10) Then
            tenthsText = decimalPoint & "5"
        ElseIf MinuteTime >= MinuteList(11) And MinuteTime <= MinuteList(12) Then
            tenthsText = decimalPoint & "6"
        ElseIf MinuteTime >= MinuteList(13) And MinuteTime <= MinuteList(14) Then
            tenthsText = decimalPoint & "7"
        ElseIf MinuteTime >= MinuteList(15) And MinuteTime <= MinuteList(16) Then
            tenthsText = decimalPoint & "8"
        ElseIf MinuteTime >= MinuteList(17) And MinuteTime <= MinuteList(18) Then
            tenthsText = decimalPoint & "9"
        ElseIf MinuteTime >= MinuteList(19) Then
            tenthsText = "1"
        End If
        Return tenthsText
    End Function


End Module
