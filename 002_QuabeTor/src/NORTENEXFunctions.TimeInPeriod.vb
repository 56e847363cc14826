Option Strict Off
Option Explicit On

Partial Module NORTENEXFunctions

    ' ********************************************************
    ' FUNCTION FFtIP
    ' DESCRIPTION: Determines Flight Time in Period
    '              Flights that fall within the look up period
    '              are counted towards the Flight Time in the Active Period.
    ' VERSION: 1.0.1c
    ' ********************************************************

    Public Function FFTIPTimeAloft(ByVal P As DataClasses.PeriodInfo, ByVal inDate As Date, ByVal optFlight As Boolean, ByVal rule As ALROLIOUserPrefRules) As Integer
        'on init, set all variables required
        Dim Period As Integer = P.Num
        Dim StartDate As Date
        Dim blnZeroOnNew As Boolean = P.ZeroOnNew

        'Declarations
        Dim mySQL As String
        Dim MyData As DataTable
        Dim FlightStart, FlightEnd, PeriodBegin As Date
        Dim FlightTime As Integer
        Dim FTIP As Integer = 0

        Dim Minus48 As Date
        Dim intMaxCount As Integer
        Dim Plus48 As Date

        ' Seconds are dropped so every minute-based DateDiff below starts on a whole minute.
        StartDate = DateAdd(DateInterval.Second, -DatePart(DateInterval.Second, inDate), inDate)

        'Calculate the longest numerical period
        'This is used to hand back beyond the filter to insure
        'all required records are captured
        If blnZeroOnNew Then
            ' With ZeroOnNew, Quarter and Half measure from BOQ or BOH of StartDate whatever P.Num
            ' is. Month and Year use StartDate itself only when Num is 1. Hour and Day are the
            ' same in both branches.
            Select Case P.Interval
                Case DataClasses.PeriodInfo.Pinfo.Hour
                    'Minutes
                    Period *= 60
                Case DataClasses.PeriodInfo.Pinfo.Day
                    'Minutes
                    Period *= 1440
                Case DataClasses.PeriodInfo.Pinfo.Month
                    If Period = 1 Then
                        Period = DateDiff("n", TimeFunctions.BOM(StartDate), StartDate) 'Minutes
                    Else
                        Period = DateDiff("n", TimeFunctions.BOM(DateAdd("m", -Period, StartDate)), StartDate)
                        'Minutes
                    End If
                Case DataClasses.PeriodInfo.Pinfo.Quarter
                    Period = DateDiff("n", TimeFunctions.BOQ(StartDate), StartDate) 'Minutes
                Case DataClasses.PeriodInfo.Pinfo.Half
                    Period = DateDiff("n", TimeFunctions.BOH(StartDate), StartDate) 'Minutes
                Case DataClasses.PeriodInfo.Pinfo.Year
                    If Period = 1 Then
                        Period = DateDiff("n", TimeFunctions.BOY(StartDate), StartDate) 'Minutes
                    Else
                        Period = DateDiff("n", TimeFunctions.BOY(DateAdd("yyyy", -Period, StartDate)), StartDate)
                        'Minutes
                    End If
            End Select
        Else
            ' Without ZeroOnNew, Num sets how far back the BOM, BOY, BOQ or BOH date is taken.
            ' Period ends up as the minute count between that date and StartDate.
            Select Case P.Interval
                Case DataClasses.PeriodInfo.Pinfo.Hour
                    'Minutes
                    Period *= 60
                Case DataClasses.PeriodInfo.Pinfo.Day
                    'Minutes
                    Period *= 1440
                Case DataClasses.PeriodInfo.Pinfo.Month
                    Period = DateDiff("n", TimeFunctions.BOM(DateAdd("m", -Period, StartDate)), StartDate)
                    'Minutes
                Case DataClasses.PeriodInfo.Pinfo.Year
                    Period = DateDiff("n", TimeFunctions.BOY(DateAdd("yyyy", -Period, StartDate)), StartDate)
                    'Minutes
                Case DataClasses.PeriodInfo.Pinfo.Quarter
                    Period = DateDiff("n", TimeFunctions.BOQ(DateAdd("q", -Period, StartDate)), StartDate)
                    'Minutes
                Case DataClasses.PeriodInfo.Pinfo.Half
                    Period = DateDiff("n", TimeFunctions.BOH(DateAdd("m", -6 * Period, StartDate)), StartDate)
                    'Minutes
            End Select
        End If
        'data throughput
        PeriodBegin = DateAdd("n", -Period, StartDate)
        ' The query starts 48 hours (2880 minutes) before PeriodBegin so that a flight which took
        ' off before the window but landed inside it is still fetched and prorated. Example: Day
        ' interval with Num 1 and StartDate 10:30 on the 5th gives Period 1440, PeriodBegin 10:30
        ' on the 4th and Minus48 10:30 on the 2nd.
        Minus48 = DateAdd("n", 0 - (Period + 2880), StartDate)
        Plus48 = DateAdd("n", 2880, StartDate)
        'create SQL
        If optFlight Then
            mySQL = "SELECT tblFlightLogPPC.dteDate, tblFlightLogPPC.dteOff, tblFlightLogPPC.dteOn "
            mySQL += "FROM tblAcftType INNER JOIN tblFlightLogPPC ON tblAcftType.AcftTypeID = tblFlightLogPPC.intType "
            mySQL += ChooseTimeAloftFilters(Minus48, Plus48, rule)
        Else
            mySQL = "SELECT tblFlightLogPPC.dteDate, tblFlightLogPPC.dteOut, tblFlightLogPPC.dteIn "
            mySQL += "FROM tblAcftType INNER JOIN tblFlightLogPPC ON tblAcftType.AcftTypeID = tblFlightLogPPC.intType "
            mySQL += ChooseTimeAloftFilters(CType(Format(Minus48, "dd MMM yyyy HH:mm"), Date), Plus48, rule)
        End If
        'execute the SQL
        DataFunctions.ExecSQL(mySQL, intMaxCount, MyData)

        ' With intMaxCount zero the rows are not read and the total stays 0.
        If intMaxCount > 0 Then
            'data returned... process through records
            For Each row As DataRow In MyData.Rows

                'assign values to variables from record set
                If IsDBNull(row(1)) = True Or IsDBNull(row(2)) = True Then
                    ' A missing start or end time makes FlightTime zero, and such a row is skipped
                    ' entirely.
                    FlightTime = 0
                Else
                    If Not (P.bHHmm) Then
                        ' FlightTime is used as minutes below, so the FindFlightTime result is
                        ' scaled by 60.
                        FlightTime = FindFlightTime(row(1), row(2)) * 60 'Determine flight time for the current record
                    Else
                        ' With bHHmm only the times of day are compared. A negative difference
                        ' means the flight crossed midnight, so the end time is moved one day on.
                        ' Example: 23:10 to 01:20 gives -1310 first, then 130.
                        FlightTime = DateDiff("n", TimeValue(row(1)), TimeValue(row(2)))
                        If FlightTime < 0 Then
                            FlightTime = DateDiff("n", TimeValue(row(1)), DateAdd(DateInterval.Day, 1, TimeValue(row(2))))
                        End If
                    End If
                End If
                'Main Processing Section
                If FlightTime <> 0 Then
                    'Figure out the start and stop of the flight
                    'START: Original code written in a .PRG language
                    Dim zF As String = CStr(DateValue(row(0))) & " " & CStr(TimeValue(row(1)))
                    ' zF and zX are built the same way, so FlightEnd starts at takeoff and becomes
                    ' the landing time once FlightTime is added.
                    Dim zX As String = CStr(DateValue(row!dteDate)) & " " & CStr(TimeValue(row(1)))
                    FlightStart = CType(zF, Date)
                    FlightEnd = CType(zX, Date)
                    Dim spnTime As New TimeSpan(0, 0, FlightTime, 0, 0)
                    FlightEnd = FlightEnd.Add(spnTime)

                    ' Only flights starting at or after Minus48 and strictly before StartDate
                    ' count. Rows fetched up to Plus48 are dropped here.
                    If (FlightStart >= Minus48) And (FlightStart < StartDate) Then
                        ' A flight that landed before PeriodBegin adds nothing, even though the
                        ' query fetched it.
                        If FlightEnd >= PeriodBegin Then
                            'We now know this is active
                            'Does the flight start at or before PeriodBegin?
                            If FlightStart <= PeriodBegin Then
                                'We must now determine when FlightEnd vs begining of the period 
                                'and do the math
                                If StartDate >= FlightEnd Then
                                    FTIP = FTIP + DateDiff("n", PeriodBegin, FlightEnd)
                                Else
                                    ' The flight spans the whole window, so the full window length
                                    ' is added.
                                    FTIP = FTIP + DateDiff("n", PeriodBegin, StartDate)
                                    'the flight does not end in the -+ 48 hours, use the maximum minutes possible
                                End If
                            Else
                                'ok this begins within the period, when does it finish?
                                If FlightEnd > StartDate Then
                                    ' The flight started inside the window but ends after
                                    ' StartDate, so it counts only up to StartDate.
                                    FTIP = FTIP + DateDiff("n", FlightStart, StartDate)
                                    'flight ends after the period started and must be prorated
                                Else
                                    'this begins and ends during the period
                                    FTIP = FTIP + FlightTime
                                    'flight is completely contained, use actual flight time
                                End If
                            End If
                        End If
                    End If
                    'END: Original code written in a .PRG language
                End If

            Next
        End If


        Return FTIP
    End Function

    ''' <summary>
    ''' Uses the same window arithmetic as FFTIPTimeAloft but builds its filter with ChooseFilters.
    ''' The total is returned as text: through ConvertMinutesToFlighTimeString when P.bHHmm is set,
    ''' otherwise through MinutesToHoursTenths.
    ''' </summary>
    Public Function FFTIP(ByVal P As DataClasses.PeriodInfo, ByVal inDate As Date, ByVal optFlight As Boolean, ByVal rule As ALROLIOUserPrefRules) As String
        'on init, set all variables required
        Dim Period As Integer = P.Num
        Dim StartDate As Date
        Dim blnZeroOnNew As Boolean = P.ZeroOnNew

        'Declarations
        Dim mySQL As String
        Dim MyData As DataTable
        Dim FlightStart, FlightEnd, PeriodBegin As Date
        Dim FlightTime As Integer
        Dim zFTIP As String
        Dim FTIP As Integer = 0

        Dim Minus48 As Date
        Dim intMaxCount As Integer
        Dim Plus48 As Date

        StartDate = DateAdd(DateInterval.Second, -DatePart(DateInterval.Second, inDate), inDate)

        'Calculate the longest numerical period
        'This is used to hand back beyond the filter to insure
        'all required records are captured
        If blnZeroOnNew Then
            Select Case P.Interval
                Case DataClasses.PeriodInfo.Pinfo.Hour
                    'Minutes
                    Period *= 60
                Case DataClasses.PeriodInfo.Pinfo.Day
                    'Minutes
                    Period *= 1440
                Case DataClasses.PeriodInfo.Pinfo.Month
                    If Period = 1 Then
                        Period = DateDiff("n", TimeFunctions.BOM(StartDate), StartDate) 'Minutes
                    Else
                        Period = DateDiff("n", TimeFunctions.BOM(DateAdd("m", -Period, StartDate)), StartDate)
                        'Minutes
                    End If
                Case DataClasses.PeriodInfo.Pinfo.Quarter
                    Period = DateDiff("n", TimeFunctions.BOQ(StartDate), StartDate) 'Minutes
                Case DataClasses.PeriodInfo.Pinfo.Half
                    Period = DateDiff("n", TimeFunctions.BOH(StartDate), StartDate) 'Minutes
                Case DataClasses.PeriodInfo.Pinfo.Year
                    If Period = 1 Then
                        Period = DateDiff("n", TimeFunctions.BOY(StartDate), StartDate) 'Minutes
                    Else
                        Period = DateDiff("n", TimeFunctions.BOY(DateAdd("yyyy", -Period, StartDate)), StartDate)
                        'Minutes
                    End If
            End Select
        Else
            Select Case P.Interval
                Case DataClasses.PeriodInfo.Pinfo.Hour
                    'Minutes
                    Period *= 60
                Case DataClasses.PeriodInfo.Pinfo.Day
                    'Minutes
                    Period *= 1440
                Case DataClasses.PeriodInfo.Pinfo.Month
                    Period = DateDiff("n", TimeFunctions.BOM(DateAdd("m", -Period, StartDate)), StartDate)
                    'Minutes
                Case DataClasses.PeriodInfo.Pinfo.Year
                    Period = DateDiff("n", TimeFunctions.BOY(DateAdd("yyyy", -Period, StartDate)), StartDate)
                    'Minutes
                Case DataClasses.PeriodInfo.Pinfo.Quarter
                    Period = DateDiff("n", TimeFunctions.BOQ(DateAdd("q", -Period, StartDate)), StartDate)
                    'Minutes
                Case DataClasses.PeriodInfo.Pinfo.Half
                    Period = DateDiff("n", TimeFunctions.BOH(DateAdd("m", -6 * Period, StartDate)), StartDate)
                    'Minutes
            End Select
        End If
        'data throughput
        PeriodBegin = DateAdd("n", -Period, StartDate)
        Minus48 = DateAdd("n", 0 - (Period + 2880), StartDate)
        Plus48 = DateAdd("n", 2880, StartDate)
        'create SQL
        If optFlight Then
            mySQL = "SELECT tblFlightLogPPC.dteDate, tblFlightLogPPC.dteOff, tblFlightLogPPC.dteOn "
            mySQL += "FROM tblAcftType INNER JOIN tblFlightLogPPC ON tblAcftType.AcftTypeID = tblFlightLogPPC.intType "
            mySQL += ChooseFilters(Minus48, Plus48, rule)
        Else
            mySQL = "SELECT tblFlightLogPPC.dteDate, tblFlightLogPPC.dteOut, tblFlightLogPPC.dteIn "
            mySQL += "FROM tblAcftType INNER JOIN tblFlightLogPPC ON tblAcftType.AcftTypeID = tblFlightLogPPC.intType "
            mySQL += ChooseFilters(CType(Format(Minus48, "dd MMM yyyy HH:mm"), Date), Plus48, rule)
        End If
        'execute the SQL
        DataFunctions.ExecSQL(mySQL, intMaxCount, MyData)
        Dim culture As System.Globalization.CultureInfo
        culture = New System.Globalization.CultureInfo("en-US")

        If intMaxCount > 0 Then
            'data returned... process through records
            For Each row As DataRow In MyData.Rows
                Dim dteDate As Date
                Dim dteStart As Date

                'assign values to variables from record set
                If IsDBNull(row(1)) = True Or IsDBNull(row(2)) = True Then
                    FlightTime = 0
                Else
                    ' dteStart holds the start column (dteOff or dteOut) and dteEnd holds the end
                    ' column (dteOn or dteIn).
                    dteDate = CType(row(0), Date)
                    dteStart = CType(row(1), Date)
                    Dim dteEnd As Date = CType(row(2), Date)
                    If Not (P.bHHmm) Then
                        FlightTime = FindFlightTime(dteStart, dteEnd) * 60 'Determine flight time for the current record
                    Else
                        ' Formatting with "HH:mm" drops the date and the seconds, so the
                        ' difference is between times of day and wraps past midnight as below.
                        FlightTime = DateDiff("n", TimeValue(dteStart.ToString("HH:mm", culture)), TimeValue(dteEnd.ToString("HH:mm", culture)))
                        If FlightTime < 0 Then
                            FlightTime = DateDiff("n", TimeValue(dteStart.ToString("HH:mm", culture)), DateAdd(DateInterval.Day, 1, TimeValue(dteEnd.ToString("HH:mm", culture))))
                        End If

                    End If
                End If
                'Main Processing Section
                If FlightTime <> 0 Then
                    'Figure out the start and stop of the flight
                    'START: Original code written in a .PRG language
                    Dim strDate As String = dteDate.ToString("dd MMM yyyy", culture)
                    Dim strTime As String = dteStart.ToString("HH:mm", culture)
                    FlightStart = CType(strDate & " " & strTime, Date)
                    ' FlightEnd starts at takeoff and becomes the landing time once FlightTime is
                    ' added.
                    FlightEnd = FlightStart
                    Dim spnTime As New TimeSpan(0, 0, FlightTime, 0, 0)
                    FlightEnd = FlightEnd.Add(spnTime)

                    ' Only flights starting at or after Minus48 and before StartDate count. A
                    ' flight landing before PeriodBegin is skipped even though it was fetched.
                    If (FlightStart >= Minus48) And (FlightStart < StartDate) Then
                        If FlightEnd >= PeriodBegin Then
                            'We now know this is active
                            'Does the flight start at or before PeriodBegin?
                            If FlightStart <= PeriodBegin Then
                                'We must now determine when FlightEnd vs begining of the period 
                                'and do the math
                                If StartDate >= FlightEnd Then
                                    FTIP = FTIP + DateDiff("n", PeriodBegin, FlightEnd)
                                Else
                                    ' The flight spans the whole window, so the full window length
                                    ' is added.
                                    FTIP = FTIP + DateDiff("n", PeriodBegin, StartDate)
                                    'the flight does not end in the -+ 48 hours, use the maximum minutes possible
                                End If
                            Else
                                'ok this begins within the period, when does it finish?
                                If FlightEnd > StartDate Then
                                    ' The flight started inside the window but ends after
                                    ' StartDate, so it counts only up to StartDate.
                                    FTIP = FTIP + DateDiff("n", FlightStart, StartDate)
                                    'flight ends after the period started and must be prorated
                                Else
                                    'this begins and ends during the period
                                    FTIP = FTIP + FlightTime
                                    'flight is completely contained, use actual flight time
                                End If
                            End If
                        End If
                    End If
                    'END: Original code written in a .PRG language
                End If

            Next
        End If

        If P.bHHmm Then
            zFTIP = ConvertMinutesToFlighTimeString(FTIP)
        Else
            zFTIP = MinutesToHoursTenths(FTIP, True)
        End If
        Return zFTIP
    End Function
    ''' <summary>
    ''' Removes every occurrence of the single character txtStripMe. Mid is 1-based, so x runs from
    ''' 1 to the length. An empty txtIn returns "". A txtStripMe longer than one character never
    ''' matches, so the text comes back unchanged.
    ''' </summary>
    Public Function StripCharacter(ByVal txtIn As String, ByVal txtStripMe As String) As String
        Dim x As Integer = 0
        Dim strOne As String
        Dim strTemp As String = ""
        Do Until x = txtIn.Length
            x += 1
            strOne = Mid(txtIn, x, 1)
            If strOne = txtStripMe Then
                'character is the one to strip, skip to next character
            Else
                strTemp += Mid(txtIn, x, 1)
            End If
        Loop
        Return strTemp
    End Function

    ''' <summary>
    ''' Builds the WHERE clause for the dteDate range from Minus48 to Plus48. The clause follows a
    ''' four-character code taken from frmTotals checkboxes for the chosen rule: include military,
    ''' include deadhead, only deadhead, only military, in that order.
    ''' </summary>
    Public Function ChooseFilters(ByVal Minus48 As Date, ByVal Plus48 As Date, ByVal rule As ALROLIOUserPrefRules) As String
        'Choose which filter to use
        Dim strFilterCode As String
        Dim strSql As String
        Dim culture As System.Globalization.CultureInfo
        culture = New System.Globalization.CultureInfo("en-US")
        ' en-US formatting keeps the month abbreviation in English inside the # date literals
        ' whatever the machine's culture is.
        Dim strMinus48 As String = Minus48.ToString("dd MMM yyyy HH:mm", culture)
        Dim strPlus48 As String = Plus48.ToString("dd MMM yyyy HH:mm", culture)

        Select Case rule
            Case NORTENEXFunctions.ALROLIOUserPrefRules.FAR121
                'Its the current rule
                strFilterCode = bit(frmTotals.chkUseMilTime.Checked) & bit(frmTotals.chkUseDeadhead.Checked) & bit(frmTotals.chkOnlyDeadhead.Checked) & bit(frmTotals.chkOnlyMil.Checked)
            Case ALROLIOUserPrefRules.USMil
                Dim strMilCivil As String
                ' For USMil the first and fourth characters are inverted, so a checked box gives
                ' "0".
                If frmTotals.chkMilCivil.Checked Then
                    strMilCivil = "0"
                Else
                    strMilCivil = "1"
                End If
                Dim strOnlyMilCivil As String
                If frmTotals.chkMilOnlyCivil.Checked Then
                    strOnlyMilCivil = "0"
                Else
                    strOnlyMilCivil = "1"
                End If
                strFilterCode = strMilCivil & bit(frmTotals.chkMilDeadHead.Checked) & bit(frmTotals.chkMilOnlyDeadHead.Checked) & strOnlyMilCivil
            Case ALROLIOUserPrefRules.User
                'STUFF FROM THE USER RULE
                strFilterCode = bit(frmTotals.chkUserIncMil.Checked) & bit(frmTotals.chkUserIncDeadHead.Checked) & bit(frmTotals.chkUserOnlyDeadHead.Checked) & bit(frmTotals.chkUserOnlyMil.Checked)
        End Select

        ' Codes that mean the same filter share a clause. "1000" and "0001" drop deadhead legs
        ' only. "1100" and "0101" filter on date alone. "1110" and "0111" keep deadhead legs only.
        Select Case strFilterCode
            Case "0000"
                ' "0000" drops both military and deadhead legs.
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                          "#) AND ((tblAcftType.booMilitary)=False) AND ((tblFlightLogPPC.booDeadhead)=False));"
                Return strSql
            Case "1000"
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                          "#) AND ((tblFlightLogPPC.booDeadhead)=False));"
                Return strSql
            Case "0001"
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                          "#) AND ((tblFlightLogPPC.booDeadhead)=False));"
                Return strSql
            Case "0100"
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                          "#) AND ((tblAcftType.booMilitary)=False));"
                Return strSql

            Case "1100"
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                         "#));"
                Return strSql

            Case "0101"
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                         "#));"
                Return strSql

            ' "1111" keeps only legs that are both military and deadhead.
            Case "1111"
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                    "#) AND ((tblAcftType.booMilitary)=True) AND ((tblFlightLogPPC.booDeadhead)=True));"
                Return strSql
            ' "1101" keeps military legs only, deadhead or not.
            Case "1101"
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                    "#) AND ((tblAcftType.booMilitary)=True))"
                Return strSql
            ' "0110" keeps deadhead legs flown in non-military types.
            Case "0110"
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                    "#) AND ((tblAcftType.booMilitary)=False) AND ((tblFlightLogPPC.booDeadhead)=True));"
                Return strSql
            ' "1001" keeps military legs that are not deadhead.
            Case "1001"
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                         "#) AND ((tblAcftType.booMilitary)=True) AND ((tblFlightLogPPC.booDeadhead)=False));"
                Return strSql
            Case "1110"
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                         "#) AND ((tblFlightLogPPC.booDeadhead)=True));"
                Return strSql
            Case "0111"
                strSql = "WHERE (((tblFlightLogPPC.dteDate)>=#" & strMinus48 & _
                         "# And (tblFlightLogPPC.dteDate)<=#" & strPlus48 & _
                    "#) AND ((tblFlightLogPPC.booDeadhead)=True));"
                Return strSql
        End Select
    End Function

End Module
