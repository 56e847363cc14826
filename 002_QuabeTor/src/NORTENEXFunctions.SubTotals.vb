' Fills the totals form with summed flight time for each time category, passenger and cargo sums,
' block time, sortie count and aircraft time, all drawn from the flight log tables. Each query
' shares one filter clause, built once from the checkbox states and the selected command and
' aircraft type, so every total counts the same set of flights. Category totals are computed one
' at a time, and the cell being filled is highlighted and repainted before its value is written,
' so the user sees progress move across the two grids. When all dates are in use, stored initial
' values are added on top of each database sum.
Option Strict Off
Option Explicit On

Partial Module NORTENEXFunctions

#Region "Show totals"
    ''' <summary>
    ''' Resets the subtotal displays to zero, then runs four queries in turn: time categories, pax
    ''' and cargo, block times, and off-to-in times. When bUseAllDates is True, each total also gets
    ''' the matching TotalInitialValues amount for the selected command. Nothing past the reset runs
    ''' unless an aircraft type is selected in cboType.
    ''' </summary>
    Public Sub ShowSubTotals(ByVal bUseAllDates As Boolean, ByVal dFrom As Date, ByVal dTo As Date)
        Dim cAcft As New DataClasses.AcftType
        Dim cCmd As New DataClasses.PICType
        Dim s As String
        Dim strSQL As String
        Dim strCriteria As String
        Dim rsAvailable As New DataTable
        Dim nRecCt As Integer, i As Integer
        ' dOut and dIn hold the start and end of one row. They are reused for the block pair
        ' (dteOut, dteIn) and then for the aircraft pair (dteOff, dteIn).
        Dim dOut As Date
        Dim dIn As Date
        Dim nTTotal As Integer
        ' Starts as the block query's row count and is reduced for each row that lacks a start or
        ' end time.
        Dim nSortieCt As Integer
        ' Replaced by TimeDispFormats() before the block section. Its Block member picks how block
        ' minutes are computed and shown, and its Flight member does the same for aircraft time.
        Dim tfmt As New DataClasses.TimeDisplayPrefs
        Dim ci As System.Globalization.CultureInfo
        ' A cell gets this color just before its value is written, then goes back to
        ' SystemColors.ControlLight when the next cell is highlighted.
        Dim highlightColor As Color

        'Initialize Total displays to zero.
        highlightColor = Color.LightBlue
        ' The zero text uses the same format the totals will use, so a cell left unfilled still
        ' matches the cells around it.
        If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HoursTenths Then
            s = MinutesToHoursTenths(0, True)
        Else
            s = ConvertMinutesToFlighTimeString(0)
        End If
        ' All ten subtotal cells and all five dtv781 cells are zeroed first. If no aircraft type
        ' is selected, or a cell is never reached, it shows zero instead of a value left from an
        ' earlier call.
        frmTotals.dtvSubTotals.Items(2).Text = s
        frmTotals.dtvSubTotals.Items(3).Text = s
        frmTotals.dtvSubTotals.Items(4).Text = s
        frmTotals.dtvSubTotals.Items(5).Text = s
        frmTotals.dtvSubTotals.Items(6).Text = s
        frmTotals.dtvSubTotals.Items(7).Text = s
        frmTotals.dtvSubTotals.Items(8).Text = s
        frmTotals.dtvSubTotals.Items(9).Text = s
        frmTotals.dtv781.Items(0).Text = s
        frmTotals.dtv781.Items(1).Text = s
        frmTotals.dtv781.Items(2).Text = s
        frmTotals.dtv781.Items(3).Text = s
        frmTotals.dtv781.Items(4).Text = s
        frmTotals.dtvSubTotals.Items(1).Text = s
        frmTotals.dtvSubTotals.Items(0).Text = s

        ' Everything below needs a selected aircraft type. Without one, only the zeroed cells
        ' above change, and the pax, cargo, block, sortie and aircraft boxes keep their old text.
        If Not frmTotals.cboType.SelectedItem Is Nothing Then
            cAcft = CType(frmTotals.cboType.SelectedItem, DataClasses.AcftType)
            cCmd = CType(frmTotals.cboCmd.SelectedItem, DataClasses.PICType)

            ' The three checkbox states are joined in a fixed order: all aircraft, command,
            ' include dates. bitstringFilter receives this string with the command and aircraft
            ' objects, and all four queries below reuse the same criteria.
            strCriteria = bit(frmTotals.chkAllAcft.Checked) & bit(frmTotals.chkCommand.Checked) & bit(frmTotals.chkIncDates.Checked)

            'sum the total for each time category.
            strSQL = "SELECT tblFlightLogPPC.Night, tblFlightLogPPC.IFR, tblAuxFLightTime.dblXCountry, tblAuxFLightTime.dblSolo, tblAuxFLightTime.dblDualReceived, tblAuxFLightTime.dblSimIFR, tblAuxFLightTime.dblFormation, tblAuxFLightTime.dblSimular, tblAuxFLightTime.dblCustom01, tblAuxFLightTime.dblCustom02, tblAuxFLightTime.dblPrimaryTime, tblAuxFLightTime.dblSecondaryTime, tblAuxFLightTime.dblIPTime, tblAuxFLightTime.dblEvaluatorTime, tblAuxFLightTime.dblOtherTime "
            ' The RIGHT JOIN keeps every flight log row even when it has no auxiliary time row.
            ' The auxiliary columns are then DBNull, which the summing loop skips.
            strSQL &= "FROM tblAuxFLightTime RIGHT JOIN tblFlightLogPPC ON tblAuxFLightTime.EventID = tblFlightLogPPC.EventID "
            strSQL &= bitstringFilter(strCriteria, cCmd, cAcft)

            ' ExecSQL returns the row count in nRecCt and the rows in rsAvailable. The branch
            ' below reads both.
            ExecSQL(strSQL, nRecCt, rsAvailable)

            If nRecCt > 0 Then
                ' One pass per selected column, 0 through 14. nTTotal is reset for each column, so
                ' each category gets its own sum in minutes.
                For l As Integer = 0 To 14
                    nTTotal = 0
                    For Each dr As DataRow In rsAvailable.Rows
                        If IsDBNull(dr(l)) = False Then
                            ' Only positive values are added. Zero and negative entries add
                            ' nothing.
                            If dr(l) > 0 Then
                                ' In HHHmmm mode the stored minutes are added as they are. In any
                                ' other mode, each row is first rounded through
                                ' MinutesToHoursTenths and converted back to minutes. For example,
                                ' a returned "0.8" adds CInt(0.8 * 60) = 48 minutes, so the total
                                ' matches the sum of the displayed tenths.
                                If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm Then
                                    nTTotal += dr(l)
                                Else
                                    nTTotal += (CInt(CDbl(MinutesToHoursTenths(CInt(dr(l)), False)) * 60))
                                End If
                            End If
                        End If
                    Next
                    ' Initial values are added only when all dates are used. The values are looked
                    ' up by this column's category and the command selected in cboCmd.
                    If bUseAllDates = True Then nTTotal += TotalInitialValues(CType(l, DataClasses.tbtNames), CType(frmTotals.cboCmd.SelectedItem, DataClasses.PICType))
                    If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HoursTenths Then
                        s = MinutesToHoursTenths(nTTotal, True)
                    Else
                        s = ConvertMinutesToFlighTimeString(nTTotal)
                    End If
                    ' Each case clears the highlight from the previous cell, highlights its own
                    ' cell, and calls Refresh so the color shows before the text is set. Night has
                    ' no earlier cell to clear. Primary clears the last subtotal cell and moves on
                    ' to dtv781.
                    Select Case CType(l, DataClasses.tbtNames)
                        Case DataClasses.tbtNames.Night
                            frmTotals.dtvSubTotals.Items(0).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(0).Text = s
                        Case DataClasses.tbtNames.IFR
                            frmTotals.dtvSubTotals.Items(0).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(1).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(1).Text = s
                        Case DataClasses.tbtNames.XCountry
                            frmTotals.dtvSubTotals.Items(1).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(2).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(2).Text = s
                        Case DataClasses.tbtNames.Solo
                            frmTotals.dtvSubTotals.Items(2).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(3).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(3).Text = s
                        Case DataClasses.tbtNames.DualR
                            frmTotals.dtvSubTotals.Items(3).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(4).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(4).Text = s
                        Case DataClasses.tbtNames.SimIFR
                            frmTotals.dtvSubTotals.Items(4).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(5).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(5).Text = s
                        Case DataClasses.tbtNames.Formation
                            frmTotals.dtvSubTotals.Items(5).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(6).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(6).Text = s
                        Case DataClasses.tbtNames.Simulator
                            frmTotals.dtvSubTotals.Items(6).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(7).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(7).Text = s
                        Case DataClasses.tbtNames.Cust01
                            frmTotals.dtvSubTotals.Items(7).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(8).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(8).Text = s
                        Case DataClasses.tbtNames.Cust02
                            frmTotals.dtvSubTotals.Items(8).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(9).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(9).Text = s
                        Case DataClasses.tbtNames.Primary
                            frmTotals.dtvSubTotals.Items(9).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtv781.Items(0).TextBackColor = highlightColor
                            frmTotals.dtv781.Refresh()
                            frmTotals.dtv781.Items(0).Text = s
                        Case DataClasses.tbtNames.Secondary
                            frmTotals.dtv781.Items(0).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtv781.Items(1).TextBackColor = highlightColor
                            frmTotals.dtv781.Refresh()
                            frmTotals.dtv781.Items(1).Text = s
                        Case DataClasses.tbtNames.Instructor
                            frmTotals.dtv781.Items(1).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtv781.Items(2).TextBackColor = highlightColor
                            frmTotals.dtv781.Refresh()
                            frmTotals.dtv781.Items(2).Text = s
                        Case DataClasses.tbtNames.Evaluator
                            frmTotals.dtv781.Items(2).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtv781.Items(3).TextBackColor = highlightColor
                            frmTotals.dtv781.Refresh()
                            frmTotals.dtv781.Items(3).Text = s
                        Case DataClasses.tbtNames.Other
                            frmTotals.dtv781.Items(3).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtv781.Items(4).TextBackColor = highlightColor
                            frmTotals.dtv781.Refresh()
                            frmTotals.dtv781.Items(4).Text = s
                    End Select
                Next
                ' The Other case leaves dtv781 item 4 highlighted, so it is cleared here after the
                ' loop.
                frmTotals.dtv781.Items(4).TextBackColor = SystemColors.ControlLight
            Else
                ' With no matching rows, each category shows only its initial value when all dates
                ' are used, and zero otherwise. The same highlight sequence still runs, so the
                ' display looks the same either way.
                For l As Integer = 0 To 14
                    nTTotal = 0
                    If bUseAllDates = True Then nTTotal += TotalInitialValues(CType(l, DataClasses.tbtNames), CType(frmTotals.cboCmd.SelectedItem, DataClasses.PICType))
                    If frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HoursTenths Then
                        s = MinutesToHoursTenths(nTTotal, True)
                    Else
                        s = ConvertMinutesToFlighTimeString(nTTotal)
                    End If
                    Select Case CType(l, DataClasses.tbtNames)
                        Case DataClasses.tbtNames.Night
                            frmTotals.dtvSubTotals.Items(0).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(0).Text = s
                        Case DataClasses.tbtNames.IFR
                            frmTotals.dtvSubTotals.Items(0).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(1).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(1).Text = s
                        Case DataClasses.tbtNames.XCountry
                            frmTotals.dtvSubTotals.Items(1).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(2).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(2).Text = s
                        Case DataClasses.tbtNames.Solo
                            frmTotals.dtvSubTotals.Items(2).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(3).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(3).Text = s
                        Case DataClasses.tbtNames.DualR
                            frmTotals.dtvSubTotals.Items(3).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(4).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(4).Text = s
                        Case DataClasses.tbtNames.SimIFR
                            frmTotals.dtvSubTotals.Items(4).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(5).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(5).Text = s
                        Case DataClasses.tbtNames.Formation
                            frmTotals.dtvSubTotals.Items(5).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(6).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(6).Text = s
                        Case DataClasses.tbtNames.Simulator
                            frmTotals.dtvSubTotals.Items(6).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(7).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(7).Text = s
                        Case DataClasses.tbtNames.Cust01
                            frmTotals.dtvSubTotals.Items(7).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(8).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(8).Text = s
                        Case DataClasses.tbtNames.Cust02
                            frmTotals.dtvSubTotals.Items(8).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtvSubTotals.Items(9).TextBackColor = highlightColor
                            frmTotals.dtvSubTotals.Refresh()
                            frmTotals.dtvSubTotals.Items(9).Text = s
                        Case DataClasses.tbtNames.Primary
                            frmTotals.dtvSubTotals.Items(9).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtv781.Items(0).TextBackColor = highlightColor
                            frmTotals.dtv781.Refresh()
                            frmTotals.dtv781.Items(0).Text = s
                        Case DataClasses.tbtNames.Secondary
                            frmTotals.dtv781.Items(0).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtv781.Items(1).TextBackColor = highlightColor
                            frmTotals.dtv781.Refresh()
                            frmTotals.dtv781.Items(1).Text = s
                        Case DataClasses.tbtNames.Instructor
                            frmTotals.dtv781.Items(1).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtv781.Items(2).TextBackColor = highlightColor
                            frmTotals.dtv781.Refresh()
                            frmTotals.dtv781.Items(2).Text = s
                        Case DataClasses.tbtNames.Evaluator
                            frmTotals.dtv781.Items(2).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtv781.Items(3).TextBackColor = highlightColor
                            frmTotals.dtv781.Refresh()
                            frmTotals.dtv781.Items(3).Text = s
                        Case DataClasses.tbtNames.Other
                            frmTotals.dtv781.Items(3).TextBackColor = SystemColors.ControlLight
                            frmTotals.dtv781.Items(4).TextBackColor = highlightColor
                            frmTotals.dtv781.Refresh()
                            frmTotals.dtv781.Items(4).Text = s
                    End Select
                Next
                frmTotals.dtv781.Items(4).TextBackColor = SystemColors.ControlLight
            End If
            ' Briefly flashes dtv121 item 0 with the highlight color and then restores it. Only
            ' the color changes here; no value is written.
            frmTotals.dtv121.Items(0).TextBackColor = highlightColor
            frmTotals.dtv121.Refresh()
            frmTotals.dtv121.Items(0).TextBackColor = SystemColors.ControlLight

            'sum the total for Pax and Cargo.
            strSQL = "SELECT Sum(tblOPRData.dblPAX) AS SumOfdblPAX, Sum(tblOPRData.dblCargo) AS SumOfdblCargo FROM tblOPRData RIGHT JOIN tblFlightLogPPC ON tblOPRData.EventID = tblFlightLogPPC.EventID "
            strSQL &= bitstringFilter(strCriteria, cCmd, cAcft)

            ' rsAvailable is reused, and nRecCt is not checked here. The loop below simply
            ' iterates whatever rows the query returned.
            ExecSQL(strSQL, nRecCt, rsAvailable)

            ' Two slots: index 0 is pax and index 1 is cargo, matching both the query's column
            ' order and the dtvOPR item order.
            Dim nOprVals(1) As Integer
            For i = 0 To 1 'Cycle pax, Cargo
                nOprVals(i) = 0

                For Each dr As DataRow In rsAvailable.Rows
                    If IsDBNull(dr(i)) = False Then
                        If dr(i) > 0 Then
                            nOprVals(i) += dr(i)
                        End If
                    End If
                Next
                'Add any initial values
                If bUseAllDates = True Then nOprVals(i) += TotalInitialValues(If(i = 0, DataClasses.tbtNames.Pax, DataClasses.tbtNames.Cargo), CType(frmTotals.cboCmd.SelectedItem, DataClasses.PICType))

                ' Positive totals get digit grouping. For example, 12345 becomes "12,345", with
                ' the separator taken from the current culture. A total of zero or less shows a
                ' plain "0".
                If nOprVals(i) > 0 Then
                    frmTotals.dtvOPR.Items(i).Text = Format(nOprVals(i), "###,###,##0")
                Else
                    frmTotals.dtvOPR.Items(i).Text = "0"
                End If
            Next

            'Block Total
            '----------------------------
            strSQL = "SELECT tblFlightLogPPC.dteOut, tblFlightLogPPC.dteIn " &
                     "FROM(tblFlightLogPPC)" &
                     bitstringFilter(strCriteria, cCmd, cAcft)

            ' Block time comes from dteOut to dteIn for each filtered flight log row.
            ExecSQL(strSQL, nRecCt, rsAvailable)
            tfmt = TimeDispFormats()
            'Find total each column
            ci = New System.Globalization.CultureInfo("en-US")
            Dim nBlkTot As Integer = 0
            Dim nFlt As Integer = 0
            nSortieCt = 0
            ' The sortie count starts at the row count. Each row missing either time adds nothing
            ' to the block total and lowers the count, and the count is kept from going below
            ' zero.
            If nRecCt > 0 Then
                nSortieCt = nRecCt
                For Each dr As DataRow In rsAvailable.Rows
                    If IsDBNull(dr(0)) = True Or IsDBNull(dr(1)) = True Then
                        nFlt = 0
                        nSortieCt -= 1
                        If nSortieCt < 0 Then nSortieCt = 0
                    Else
                        dOut = CType(dr(0), Date)
                        dIn = CType(dr(1), Date)
                        ' In hours-and-tenths mode, the FindFlightTime result for the full dates
                        ' is taken as hours and turned into minutes. For example, 1.5 becomes 90.
                        If tfmt.Block = DataClasses.MyTimeFormat.HoursTenths Then
                            nFlt = CInt(CDbl(FindFlightTime(dOut, dIn)) * 60)
                        Else
                            ' Clock modes use only the time of day, so the date parts are ignored.
                            ' If the end time is earlier than the start, the difference is
                            ' negative and is recomputed with a day added to the end. For example,
                            ' 23:30 to 01:15 gives -1335, then 105 minutes. Equal times give zero.
                            nFlt = CInt(DateDiff("n", TimeValue(dOut.ToString("HH:mm", ci)), TimeValue(dIn.ToString("HH:mm", ci)), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                            If nFlt < 0 Then
                                nFlt = CInt(DateDiff("n", TimeValue(dOut.ToString("HH:mm", ci)), DateAdd(DateInterval.Day, 1, TimeValue(dIn.ToString("HH:mm", ci))), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                            End If
                        End If
                    End If
                    nBlkTot = nBlkTot + nFlt
                Next
            End If
            ' The stored grand-total initial value is added to the block sum when all dates are
            ' used.
            If bUseAllDates Then nBlkTot += TotalInitialValues(DataClasses.tbtNames.GrandTotal, CType(frmTotals.cboCmd.SelectedItem, DataClasses.PICType))

            ' ClockMode and HHHmm both show a clock string. Any other block format shows hours and
            ' tenths.
            If tfmt.Block = DataClasses.MyTimeFormat.ClockMode Or tfmt.Block = DataClasses.MyTimeFormat.HHHmm Then
                frmTotals.txtBlockTotals.Text = ConvertMinutesToFlighTimeString(nBlkTot)
            Else
                frmTotals.txtBlockTotals.Text = MinutesToHoursTenths(nBlkTot, True)
            End If  'Block Format
            ' The sortie count is displayed here, before the aircraft section runs.
            frmTotals.txtSortieTotals.Text = CStr(nSortieCt)

            'Aircraft Total
            '---------------------------
            strSQL = "SELECT tblFlightLogPPC.dteOff, tblFlightLogPPC.dteIn " &
                     "FROM(tblFlightLogPPC)" &
                     bitstringFilter(strCriteria, cCmd, cAcft)

            ExecSQL(strSQL, nRecCt, rsAvailable)
            ' nBlkTot is reused for the aircraft total, so it must be reset here to keep the block
            ' minutes out of it.
            nBlkTot = 0
            If nRecCt > 0 Then
                For Each dr As DataRow In rsAvailable.Rows
                    If IsDBNull(dr(0)) = True Or IsDBNull(dr(1)) = True Then
                        nFlt = 0
                        nSortieCt -= 1
                        If nSortieCt < 0 Then nSortieCt = 0
                    Else
                        dOut = CType(dr(0), Date)
                        dIn = CType(dr(1), Date)
                        If tfmt.Flight = DataClasses.MyTimeFormat.HoursTenths Then
                            ' Unlike the block calculation, this path passes FindFlightTime only
                            ' the time of day, rebuilt through CDate from the "HH:mm" text. The
                            ' dates of dteOff and dteIn therefore do not affect the result here.
                            nFlt = CInt(CDbl(FindFlightTime(CDate(dOut.ToString("HH:mm", ci)), CDate(dIn.ToString("HH:mm", ci)))) * 60)
                        Else
                            ' Same wrap rule as for block time: a negative time-of-day difference
                            ' is recomputed across midnight by adding a day to the end time.
                            nFlt = CInt(DateDiff("n", TimeValue(dOut.ToString("HH:mm", ci)), TimeValue(dIn.ToString("HH:mm", ci)), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                            If nFlt < 0 Then
                                nFlt = CInt(DateDiff("n", TimeValue(dOut.ToString("HH:mm", ci)), DateAdd(DateInterval.Day, 1, TimeValue(dIn.ToString("HH:mm", ci))), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                            End If
                        End If
                    End If
                    nBlkTot = nBlkTot + nFlt
                Next
            End If

            ' The same grand-total initial value used for the block total is added to the aircraft
            ' total.
            If bUseAllDates Then nBlkTot += TotalInitialValues(DataClasses.tbtNames.GrandTotal, CType(frmTotals.cboCmd.SelectedItem, DataClasses.PICType))

            'Flight time
            If tfmt.Flight = DataClasses.MyTimeFormat.ClockMode Or tfmt.Flight = DataClasses.MyTimeFormat.HHHmm Then
                ' For aircraft time both ClockMode and HHHmm give a clock string. Any other
                ' format shows hours and tenths.
                frmTotals.txtAcftTotals.Text = ConvertMinutesToFlighTimeString(nBlkTot)
            Else
                ' Hours-and-tenths display for any flight format other than ClockMode or HHHmm.
                ' The value is passed as total minutes, just like the block total.
                frmTotals.txtAcftTotals.Text = MinutesToHoursTenths(nBlkTot, True)
            End If 'Flight time format
        End If 'Aircraft type not nothing
        '============================

    End Sub
#End Region

End Module
