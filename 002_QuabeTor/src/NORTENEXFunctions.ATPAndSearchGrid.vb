' Works out flight-time progress figures and fills a search grid, both from the logbook database.
' ATPData runs paired queries for each category. The first query sums minutes from
' tblFlightLogPPC. The second adds carried-forward figures from tblAnnualTotals. Each result is
' compared with a fixed minute target and written into the progress and remaining lists on
' frmTotals. FillGrid loads the rows returned by BuildSQL into a Resco AdvancedList and reports
' the count on frmSearch. Both rely on ExecSQL filling a DataTable and a count, and on
' frmMain.SubCatDisplayFormat to choose between HHHmmm text and hours-and-tenths text.
#Region "imports"

Imports ADODB
Imports System.Web
Imports System.Web.Mail
Imports DBHelper


#End Region

' Descriptions:  is meant to be a hodge podge of functions that have no real
' home and do not belong in any specific class.

Partial Module NORTENEXFunctions

    ''' <summary>
    ''' Fills items 0 to 5 and 7 of frmTotals.dtvATP (time accrued) and frmTotals.dtvATPRemaing
    ''' (time still needed); item 6 is never written here. Each block follows the same steps: reset
    ''' or compute intMinutes, add the tblAnnualTotals column, then compare against a minute target
    ''' that is 60 times the hour target used in tenths mode, for example 15000 and 250, or 6000 and
    ''' 100.
    ''' </summary>
    Public Sub ATPData()

        Dim r As DataTable = New DataTable
        Dim intMinutes As Integer
        Dim n As Integer
        Dim sql As String = "SELECT tblFlightLogPPC.dteOut, tblFlightLogPPC.dteIn, " & _
             "tblFlightLogPPC.booCommander FROM tblFlightLogPPC WHERE (((tblFlightLogPPC.booCommander)=True));"
        Dim row, rowWork As DataRow
        Dim FlightMinutes As Integer
        Dim i As Integer

        ' ExecSQL fills r and sets n, and the code reads n as the row count, so each r.Rows(0)
        ' access below is guarded by n > 0.
        ExecSQL(sql, n, r)
        If n > 0 Then
            intMinutes = 0
            For Each row In r.Rows
                ' A row missing either the out or in time adds nothing, so incomplete log entries
                ' do not stop the total.
                If IsDBNull(row(0)) Or IsDBNull(row(1)) Then
                    FlightMinutes = 0
                Else

                    ' In tenths mode the minutes come from FindFlightTime, whose result is
                    ' multiplied by 60 and rounded by CInt. This keeps the total consistent with
                    ' the tenths shown elsewhere. In the other mode only the time-of-day parts are
                    ' compared.
                    If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HoursTenths Then
                        FlightMinutes = CInt(CDbl(FindFlightTime(CDate(row(0)), CDate(row(1)))) * 60)
                    Else
                        FlightMinutes = DateDiff(DateInterval.Minute, TimeValue(CStr(row(0))), TimeValue(CStr(row(1))))

                        ' A negative difference means the flight crossed midnight, so a day is
                        ' added to the in time. Example: out 23:30 and in 01:15 give -1335, and
                        ' with the extra day give 105 minutes.
                        If FlightMinutes < 0 Then
                            FlightMinutes = DateDiff(DateInterval.Minute, TimeValue(CStr(row(0))), DateAdd(DateInterval.Day, 1, TimeValue(CStr(row(1)))))
                        End If
                    End If
                End If
                intMinutes += FlightMinutes
            Next

        End If

        ' Grouping by intYear with HAVING intYear = 1 returns at most one row: the carried-forward
        ' total for that single year.
        sql = "SELECT Sum(tblAnnualTotals.dblYTDTotals) AS SumOfdblYTDTotals " & _
           "FROM(tblAnnualTotals) GROUP BY tblAnnualTotals.intYear " & _
           "HAVING (((tblAnnualTotals.intYear)=" & 1 & "))"

        ExecSQL(sql, n, r)
        If n > 0 Then
            ' The stored value is added to the minute total as it is. IIf turns a null sum into 0
            ' before the late-bound addition.
            intMinutes += IIf(IsDBNull(r.Rows(0)(0)), 0, r.Rows(0)(0))

        End If

        ' A total above the target shows "Complete" with a dark background. A total exactly equal
        ' to the target still goes to the else branch and shows zero remaining.
        If 15000 - intMinutes < 0 Then
            frmTotals.dtvATPRemaing.Items(0).Text = "Complete"
            frmTotals.dtvATPRemaing.Items(0).TextBackColor = SystemColors.ControlDark
        Else
            If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
                ' The remaining time is passed in minutes. Example: 14,100 accrued gives 900
                ' minutes to format.
                frmTotals.dtvATPRemaing.Items(0).Text = ConvertMinutesToFlighTimeString(15000 - intMinutes)
            Else
                ' In tenths mode the remainder is 250 minus the value MinutesToHoursTenths returns
                ' for the total, shown with one decimal place.
                frmTotals.dtvATPRemaing.Items(0).Text = Format(250 - CDbl(MinutesToHoursTenths(intMinutes, True)), "#,##0.0")
            End If
        End If

        If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
            frmTotals.dtvATP.Items(0).Text = ConvertMinutesToFlighTimeString((intMinutes))
        Else
            frmTotals.dtvATP.Items(0).Text = MinutesToHoursTenths(intMinutes, True)

        End If

        'Cross Country for Commander 250 to 100 hrs 
        sql = "SELECT Sum(tblAuxFLightTime.dblXCountry) AS SumOfdblXCountry " & _
            "FROM tblFlightLogPPC INNER JOIN tblAuxFLightTime ON tblFlightLogPPC.EventID = tblAuxFLightTime.EventID " & _
            "GROUP BY tblFlightLogPPC.booCommander " & _
            "HAVING (((Sum(tblAuxFLightTime.dblXCountry))>0) AND ((tblFlightLogPPC.booCommander)=True))"

        ' The HAVING clause drops the group when its cross-country sum is not above zero, so n is
        ' 0 and the total falls back to 0 rather than reading a missing row.
        ExecSQL(sql, n, r)
        If n > 0 Then
            ' CType rounds a fractional aggregate to the nearest Integer before the year-1 SubCat6
            ' value is added.
            intMinutes = CType(r.Rows(0)(0), Integer)
        Else
            intMinutes = 0
        End If

        ' SubCat6 from year 1 is the carried-forward counterpart added to the commander
        ' cross-country sum; its target is 6000 minutes or 100 hours.
        sql = "SELECT Sum(tblAnnualTotals.SubCat6) AS SumSubCat6 " & _
       "FROM(tblAnnualTotals) GROUP BY tblAnnualTotals.intYear " & _
       "HAVING (((tblAnnualTotals.intYear)=" & 1 & "))"

        ExecSQL(sql, n, r)
        If n > 0 Then
            intMinutes += IIf(IsDBNull(r.Rows(0)(0)), 0, r.Rows(0)(0))

        End If

        If 6000 - intMinutes < 0 Then
            frmTotals.dtvATPRemaing.Items(1).Text = "Complete"
            frmTotals.dtvATPRemaing.Items(1).TextBackColor = SystemColors.ControlDark
        Else
            If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
                frmTotals.dtvATPRemaing.Items(1).Text = ConvertMinutesToFlighTimeString(6000 - intMinutes)
            Else
                frmTotals.dtvATPRemaing.Items(1).Text = Format(100 - CDbl(MinutesToHoursTenths(intMinutes, True)), "#,##0.0")
            End If
        End If

        sql = "SELECT Sum(tblAnnualTotals.dblYTDTotals) AS SumOfdblYTDTotals " & _
           "FROM(tblAnnualTotals) GROUP BY tblAnnualTotals.intYear " & _
           "HAVING (((tblAnnualTotals.intYear)=" & 1 & "))"

        ExecSQL(sql, n, r)

        ' Item 1 of dtvATP shows intMinutes from the cross-country block, so it must run before
        ' intMinutes is reset for the night block.
        If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
            frmTotals.dtvATP.Items(1).Text = ConvertMinutesToFlighTimeString((intMinutes))
        Else
            frmTotals.dtvATP.Items(1).Text = MinutesToHoursTenths((intMinutes), True)

        End If

        ' Night for Commander 100 to 25 hrs
        sql = "SELECT Sum(tblFlightLogPPC.Night) AS SumOfNight " & _
            "FROM tblFlightLogPPC INNER JOIN tblAuxFLightTime ON tblFlightLogPPC.EventID = tblAuxFLightTime.EventID " & _
            "GROUP BY tblFlightLogPPC.booCommander " & _
            "HAVING (((tblFlightLogPPC.booCommander)=True) AND ((Sum(tblFlightLogPPC.Night))>0));"

        ' Night minutes for commander flights are summed only over log rows with a matching
        ' tblAuxFLightTime row, because of the inner join.
        ExecSQL(sql, n, r)
        If n > 0 Then
            intMinutes = CType(IIf(IsDBNull(r.Rows(0)(0)), 0, r.Rows(0)(0)), Integer)
        Else
            intMinutes = 0
        End If
        sql = "SELECT Sum(tblAnnualTotals.SubCat4) AS SumSubCat4 " & _
       "FROM(tblAnnualTotals) GROUP BY tblAnnualTotals.intYear " & _
       "HAVING (((tblAnnualTotals.intYear)=" & 1 & "))"

        ExecSQL(sql, n, r)
        If n > 0 Then
            intMinutes += IIf(IsDBNull(r.Rows(0)(0)), 0, r.Rows(0)(0))
        End If
        ' The commander night target is 1500 minutes, the same as the 25 hours used in tenths
        ' mode.
        If 1500 - intMinutes < 0 Then
            frmTotals.dtvATPRemaing.Items(2).Text = "Complete"
            frmTotals.dtvATPRemaing.Items(2).TextBackColor = SystemColors.ControlDark
        Else
            If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
                frmTotals.dtvATPRemaing.Items(2).Text = ConvertMinutesToFlighTimeString(1500 - intMinutes)
            Else
                frmTotals.dtvATPRemaing.Items(2).Text = Format(25 - CDbl(MinutesToHoursTenths(intMinutes, True)), "#,##0.0")
            End If
        End If
        If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
            frmTotals.dtvATP.Items(2).Text = ConvertMinutesToFlighTimeString(intMinutes)
        Else
            frmTotals.dtvATP.Items(2).Text = MinutesToHoursTenths(intMinutes, True)
        End If

        ' Cross Country
        sql = "SELECT Sum(tblAuxFLightTime.dblXCountry) AS SumOfdblXCountry " & _
           "FROM tblFlightLogPPC INNER JOIN tblAuxFLightTime ON tblFlightLogPPC.EventID = tblAuxFLightTime.EventID " & _
           "HAVING (((Sum(tblAuxFLightTime.dblXCountry))>0))"

        ' This version has no commander filter and no GROUP BY, so all joined rows form one group.
        ' The query yields a row only when that sum is positive.
        ExecSQL(sql, n, r)
        If n > 0 Then
            intMinutes = CType(IIf(IsDBNull(r.Rows(0)(0)), 0, r.Rows(0)(0)), Integer)
        Else
            intMinutes = 0
        End If

        ' An aggregate without GROUP BY always returns one row, even over an empty table. The sum
        ' can then be null, which the IsDBNull check turns into 0. Unlike the commander blocks,
        ' this sums SubCat6 across every year.
        sql = "SELECT Sum(tblAnnualTotals.SubCat6) AS SumSubCat6 " & _
      "FROM(tblAnnualTotals) "
        ExecSQL(sql, n, r)
        If n > 0 Then
            intMinutes += IIf(IsDBNull(r.Rows(0)(0)), 0, r.Rows(0)(0))
        End If

        ' The overall cross-country target is 30000 minutes, matching 500 hours in tenths mode.
        If 30000 - intMinutes < 0 Then
            frmTotals.dtvATPRemaing.Items(3).Text = "Complete"
            frmTotals.dtvATPRemaing.Items(3).TextBackColor = SystemColors.ControlDark
        Else
            If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
                frmTotals.dtvATPRemaing.Items(3).Text = ConvertMinutesToFlighTimeString(30000 - intMinutes)
            Else
                frmTotals.dtvATPRemaing.Items(3).Text = Format(500 - CDbl(MinutesToHoursTenths(intMinutes, True)), "#,##0.0")

            End If
        End If
        If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
            frmTotals.dtvATP.Items(3).Text = ConvertMinutesToFlighTimeString(intMinutes)
        Else
            frmTotals.dtvATP.Items(3).Text = MinutesToHoursTenths(intMinutes, True)
        End If
        'Night 
        sql = "SELECT Sum(tblFlightLogPPC.Night) AS SumOfNight " & _
            "FROM tblFlightLogPPC INNER JOIN tblAuxFLightTime ON tblFlightLogPPC.EventID = tblAuxFLightTime.EventID " & _
            "HAVING (((Sum(tblFlightLogPPC.Night))>0))"

        ' Overall night time uses the same inner join as the commander night query, without the
        ' commander filter.
        ExecSQL(sql, n, r)

        If n > 0 Then

            intMinutes = CType(IIf(IsDBNull(r.Rows(0)(0)), 0, r.Rows(0)(0)), Integer)
        Else
            intMinutes = 0
        End If

        ' SubCat4 is summed across every year here, not just year 1 as in the commander night
        ' block.
        sql = "SELECT Sum(tblAnnualTotals.SubCat4) AS SumSubCat4 " & _
            "FROM(tblAnnualTotals) "
        ExecSQL(sql, n, r)
        If n > 0 Then
            intMinutes += IIf(IsDBNull(r.Rows(0)(0)), 0, r.Rows(0)(0))
        End If

        ' The overall night target is 6000 minutes, matching 100 hours in tenths mode.
        If 6000 - intMinutes < 0 Then
            frmTotals.dtvATPRemaing.Items(4).Text = "Complete"
            frmTotals.dtvATPRemaing.Items(4).TextBackColor = SystemColors.ControlDark
        Else
            If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
                frmTotals.dtvATPRemaing.Items(4).Text = ConvertMinutesToFlighTimeString(6000 - intMinutes)
            Else

                frmTotals.dtvATPRemaing.Items(4).Text = Format(100 - CDbl(MinutesToHoursTenths(intMinutes, True)), "#,##0.0")
            End If
        End If
        If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
            frmTotals.dtvATP.Items(4).Text = ConvertMinutesToFlighTimeString(intMinutes)
        Else
            frmTotals.dtvATP.Items(4).Text = MinutesToHoursTenths(intMinutes, True)
        End If

        ' Instrument

        sql = "SELECT Sum(tblFlightLogPPC.IFR) AS SumOfIFR " & _
             "FROM(tblFlightLogPPC) HAVING(((Sum(tblFlightLogPPC.IFR)) > 0)) "

        ' Instrument time comes only from tblFlightLogPPC.IFR, with no join. A zero or negative
        ' sum returns no row and becomes 0.
        ExecSQL(sql, n, r)
        If n > 0 Then
            intMinutes = CType(IIf(IsDBNull(r.Rows(0)(0)), 0, r.Rows(0)(0)), Integer)
        Else
            intMinutes = 0
        End If

        ' SubCat5 across all years is added as carried-forward instrument time.
        sql = "SELECT Sum(tblAnnualTotals.SubCat5) AS SumSubCat5 " & _
          "FROM(tblAnnualTotals) "
        ExecSQL(sql, n, r)
        If n > 0 Then
            intMinutes += IIf(IsDBNull(r.Rows(0)(0)), 0, r.Rows(0)(0))
        End If

        ' The instrument target is 4500 minutes, matching 75 hours in tenths mode.
        If 4500 - intMinutes < 0 Then
            frmTotals.dtvATPRemaing.Items(5).Text = "Complete"
            frmTotals.dtvATPRemaing.Items(5).TextBackColor = SystemColors.ControlDark
        Else
            If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
                frmTotals.dtvATPRemaing.Items(5).Text = ConvertMinutesToFlighTimeString(4500 - intMinutes)
            Else
                frmTotals.dtvATPRemaing.Items(5).Text = Format(75 - CDbl(MinutesToHoursTenths(intMinutes, True)), "#,##0.0")

            End If
        End If
        If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
            frmTotals.dtvATP.Items(5).Text = ConvertMinutesToFlighTimeString(intMinutes)
        Else
            frmTotals.dtvATP.Items(5).Text = MinutesToHoursTenths(intMinutes, True)
        End If

        ' ATP Category A
        sql = "SELECT tblFlightLogPPC.dteOut, tblFlightLogPPC.dteIn " & _
        "FROM(tblFlightLogPPC)"
        sql += "WHERE (((tblFlightLogPPC.booDeadhead)=False))"

        ExecSQL(sql, n, r)
        ' The total restarts at 0 because this block sums raw out and in times instead of a stored
        ' column.
        intMinutes = 0

        If n > 0 Then
            For Each rowWork In r.Rows
                If IsDBNull(rowWork(0)) Or IsDBNull(rowWork(1)) Then
                    FlightMinutes = 0
                Else

                    If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HoursTenths Then
                        ' The per-row minute calculation, including the midnight rollover, is the
                        ' same as in the first commander block.
                        FlightMinutes = CInt(CDbl(FindFlightTime(CDate(rowWork(0)), CDate(rowWork(1)))) * 60)
                    Else
                        FlightMinutes = DateDiff(DateInterval.Minute, TimeValue(CStr(rowWork(0))), TimeValue(CStr(rowWork(1))))

                        If FlightMinutes < 0 Then
                            FlightMinutes = DateDiff(DateInterval.Minute, TimeValue(CStr(rowWork(0))), DateAdd(DateInterval.Day, 1, TimeValue(CStr(rowWork(1)))))
                        End If
                    End If
                End If

                intMinutes += FlightMinutes
            Next
        End If

        ' These carried-forward rows are added whether or not any non-deadhead flight exists.
        sql = "SELECT tblAnnualTotals.dblYTDTotals " & _
        "FROM(tblAnnualTotals) WHERE (((tblAnnualTotals.intYear)=0)) OR (((tblAnnualTotals.intYear)=1)) " & _
        "OR (((tblAnnualTotals.intYear)=2)) OR (((tblAnnualTotals.intYear)=3)) OR (((tblAnnualTotals.intYear)=1930))"
        ' Each row from the listed intYear values is summed separately, so duplicate rows for one
        ' year are each counted.
        ExecSQL(sql, n, r)
        If n > 0 Then
            For i = 0 To n - 1

                Dim yearTotal As Object = r.Rows(i)(0)

                intMinutes += IIf(IsDBNull(yearTotal), 0, yearTotal)
            Next
        End If

        ' The target is 90000 minutes, matching 1500 hours in tenths mode. This block writes to
        ' item 7 of both lists.
        If 90000 - intMinutes < 0 Then
            frmTotals.dtvATPRemaing.Items(7).Text = "Complete"
            frmTotals.dtvATPRemaing.Items(7).TextBackColor = SystemColors.ControlDark
        Else
            If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
                frmTotals.dtvATPRemaing.Items(7).Text = ConvertMinutesToFlighTimeString(90000 - intMinutes)
            Else
                frmTotals.dtvATPRemaing.Items(7).Text = Format(1500 - CDbl(MinutesToHoursTenths(intMinutes, True)), "#,##0.0")

            End If
        End If

        If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
            frmTotals.dtvATP.Items(7).Text = ConvertMinutesToFlighTimeString(intMinutes)
        Else
            frmTotals.dtvATP.Items(7).Text = MinutesToHoursTenths(intMinutes, True)
        End If


    End Sub


    ''' <summary>
    ''' Rebuilds the list from scratch: it clears the old rows, runs the search, and adds one Resco
    ''' row per result, with cells mapped to the nine column names in order.
    ''' </summary>
    Public Sub FillGrid(ByRef lv As Resco.Controls.AdvancedList)

        Dim values(8) As String
        Dim DT As DataTable = New DataTable
        Dim cols As Resco.Controls.Mapping
        Dim SQLSearch As String = ""
        Dim AlternateRowColor As Integer
        Dim ColumnList(8) As String
        Dim n As Integer
        Dim toBeAdded As Resco.Controls.Row
        Dim whattosearchfor As String

        ' The string is passed to BuildSQL and repeated in the status bar text exactly as written.
        whattosearchfor = "everthing"

        ' Clearing first means a failed or empty search leaves the list empty rather than showing
        ' earlier results.
        lv.DataRows.Clear()

        SQLSearch = SQLSearch & BuildSQL(whattosearchfor)

        ColumnList(0) = "EventID"
        ColumnList(1) = "Date"
        ColumnList(2) = "From"
        ColumnList(3) = "To"
        ColumnList(4) = "Type"
        ColumnList(5) = "Tail"
        ColumnList(6) = "Time"
        ColumnList(7) = "Crew"
        ColumnList(8) = "Notes"
        ' The mapping is built from the same order used to fill values, so values(i) lands in the
        ' column named ColumnList(i).
        cols = New Resco.Controls.Mapping(ColumnList)


        ' BeginInit and EndInit bracket all the additions, and EndInit must run even when no rows
        ' are found.
        lv.BeginInit()

        ExecSQL(SQLSearch, n, DT)

        If n > 0 Then
            Dim aRow As DataRow
            For Each aRow In DT.Rows
                ' Integer division equals real division only when the current row count is even.
                ' So rows 0, 2, 4 get 1 and rows 1, 3 get 2, alternating the first argument to the
                ' Row constructor.
                If lv.DataRows.Count \ 2 = lv.DataRows.Count / 2 Then
                    AlternateRowColor = 1
                Else
                    AlternateRowColor = 2
                End If

                ' Each nullable text field becomes an empty string so CStr never sees DBNull.
                values(0) = CStr(IIf(Not (IsDBNull(aRow("EventID"))), aRow("EventID"), ""))
                ' Date goes through MakeDate rather than the IsDBNull pattern before being
                ' formatted as two-digit day, short month and two-digit year.
                values(1) = Format(MakeDate(aRow("Date")), "dd MMM yy")
                values(2) = CStr(IIf(Not (IsDBNull(aRow("From"))), aRow("From"), ""))
                values(3) = CStr(IIf(Not (IsDBNull(aRow("To"))), aRow("To"), ""))
                values(4) = CStr(IIf(Not (IsDBNull(aRow("Type"))), aRow("Type"), ""))
                values(5) = CStr(IIf(Not (IsDBNull(aRow("Tail"))), aRow("Tail"), ""))
                values(6) = ""
                ' The Time cell matches the chosen display mode. HHHmmm uses FindBlockTimeHHmm on
                ' string forms of the times; otherwise FindFlightTime gives the tenths value.
                If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
                    values(6) = FindBlockTimeHHmm(MakeString(aRow("dteOut")), MakeString(aRow("dteIn")))
                Else
                    values(6) = FindFlightTime(MakeDate(aRow("dteOut")), MakeDate(aRow("dteIn")))
                End If
                values(7) = CStr(IIf(Not (IsDBNull(aRow("Crew"))), aRow("Crew"), ""))
                values(8) = CStr(IIf(Not (IsDBNull(aRow("Notes"))), aRow("Notes"), ""))
                ' The second constructor argument is always 3, while the first alternates as
                ' described above.
                toBeAdded = New Resco.Controls.Row(AlternateRowColor, 3, values, cols)


                lv.DataRows.Add(toBeAdded)
            Next
        End If


        lv.EndInit()

        ' n is the count ExecSQL reported, not the number of rows added, though both match because
        ' each returned row is added.
        frmSearch.StatusBar1.Text = "Found: " & CStr(n) & " record(s) while searching for " & whattosearchfor

    End Sub


End Module
