' Loads an aircraft type's starting totals from tblAnnualTotals into frmUtil and works out the
' flag-weighted totals. ShowInitialAcftTimes reads the type's rows ordered by year. When the count
' is not three, it hands them to HandleLegacyDatabase, which adds any missing year 0, 1 and 2 rows
' and reloads the table through its ByRef arguments. The rows then fill three groups of form
' controls: year 1 for PIC, year 2 for SIC and year 0 for Other. Each group gets fifteen minute
' fields, two counts and fifteen flags. addPICInitVals and addSICInitVals redo the same
' flag-weighted sum from the form's current controls instead of the table.
Option Strict Off
Option Explicit On
Imports ADODB
Imports DetailView
Partial Module NORTENEXFunctions

    ''' <summary>
    ''' Fills the PIC, SIC and Other groups on frmUtil for aircraft type ac, sets each group's total
    ''' and then sets the grand total.
    ''' </summary>
    Public Sub ShowInitialAcftTimes(ByVal ac As AcftType)
        Dim tmpCheckArray As String
        Dim dt As DataTable = New DataTable
        Dim intRetVal As Integer
        Dim rowIndex As Integer
        ' Ordering by intYear makes row position follow year. With years 0, 1 and 2 present, row 0
        ' is Other, row 1 is PIC and row 2 is SIC.
        Dim strMySQL As String = "SELECT tblAnnualTotals.* FROM tblAnnualTotals WHERE (((tblAnnualTotals.SubCat1)=" & CStr(ac.id) & ")) ORDER BY tblAnnualTotals.intYear"
        ' ExecSQL fills dt and sets intRetVal. The code below treats intRetVal as the row count,
        ' with three as the expected value.
        ExecSQL(strMySQL, intRetVal, dt)

        ' Any count other than three goes to HandleLegacyDatabase, including counts above three.
        ' It may rewrite both intRetVal and dt.
        If intRetVal <> 3 Then
            ' An old database
            HandleLegacyDatabase(intRetVal, ac, dt)
        End If

        ' PIC reads row 1 only when at least three rows exist; otherwise it reads row 0. The SIC
        ' and Other blocks below use the fixed rows 2 and 0 either way.
        If intRetVal >= 3 Then
            rowIndex = 1
        Else
            rowIndex = 0
        End If

        ' All three groups use the same column layout. Columns 6 to 20 hold fifteen minute values,
        ' columns 21 and 22 hold two counts, and column 23 holds the CheckArray flag string.
        With frmUtil

            ' PIC details
            .tbtPICNight.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(6))
            .tbtPICIFR.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(7))
            .tbtPICXCountry.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(8))
            .tbtPICSolo.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(9))
            .tbtPICDualR.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(10))
            .tbtPICSimIFR.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(11))
            .tbtPICFormation.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(12))
            .tbtPICSimulator.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(13))
            .tbtPICCust01.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(14))
            .tbtPICCust02.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(15))

            .tbtPICPrimary.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(16))
            .tbtPICSecondary.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(17))
            .tbtPICInstructor.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(18))
            .tbtPICEvaluator.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(19))
            .tbtPICOther.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(20))

            ' The "##,##0" format adds thousands separators and keeps at least one digit, so 12345
            ' shows as "12,345" and 0 shows as "0".
            .dvPIC.Items.Item(0).Text = Format(MakeInt(dt.Rows(rowIndex).Item(21)), "##,##0")
            .dvPIC.Items.Item(1).Text = Format(MakeInt(dt.Rows(rowIndex).Item(22)), "##,##0")

            ' Only characters 3 to 17 of CheckArray are read, one flag per minute column.
            ' Characters 1 and 2 are ignored here.
            tmpCheckArray = MakeString(dt.Rows(rowIndex).Item(23))
            Dim roleTotal As Integer
            Dim j As Integer
            roleTotal = 0
            ' The flag at position j pairs with column j+3, so position 3 maps to column 6 and
            ' position 17 maps to column 20. For example, with flags "00100000000000001", only
            ' positions 3 and 17 are set, so the total is column 6 plus column 20.
            For j = 3 To 17
                If MakeBoolean(Mid(tmpCheckArray, j, 1)) Then
                    roleTotal = roleTotal + MakeInt(dt.Rows(rowIndex).Item(j + 3))
                End If
            Next j
            ' This total comes from the table row, not from the checkboxes set below. Both read
            ' the same flag string, so they agree when the form is first loaded.
            .tbtPICTotal.ValueMinutes = roleTotal

            ' Checkbox cbN takes flag position N+2, which is the same pairing the loop above uses.
            ' For example, cb1 reads position 3, the flag for column 6.
            .cb1.Checked = MakeBoolean(Mid(tmpCheckArray, 3, 1))
            .cb2.Checked = MakeBoolean(Mid(tmpCheckArray, 4, 1))
            .cb3.Checked = MakeBoolean(Mid(tmpCheckArray, 5, 1))
            .cb4.Checked = MakeBoolean(Mid(tmpCheckArray, 6, 1))
            .cb5.Checked = MakeBoolean(Mid(tmpCheckArray, 7, 1))
            .cb6.Checked = MakeBoolean(Mid(tmpCheckArray, 8, 1))
            .cb7.Checked = MakeBoolean(Mid(tmpCheckArray, 9, 1))
            .cb8.Checked = MakeBoolean(Mid(tmpCheckArray, 10, 1))
            .cb9.Checked = MakeBoolean(Mid(tmpCheckArray, 11, 1))
            .cb10.Checked = MakeBoolean(Mid(tmpCheckArray, 12, 1))
            .cb11.Checked = MakeBoolean(Mid(tmpCheckArray, 13, 1))
            .cb12.Checked = MakeBoolean(Mid(tmpCheckArray, 14, 1))
            .cb13.Checked = MakeBoolean(Mid(tmpCheckArray, 15, 1))
            .cb14.Checked = MakeBoolean(Mid(tmpCheckArray, 16, 1))
            .cb15.Checked = MakeBoolean(Mid(tmpCheckArray, 17, 1))

            ' SIC details

            rowIndex = 2 ' alter the active row in the table

            ' SIC always reads row 2, so the table must hold at least three rows by this point.
            .tbtSICNight.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(6))
            .tbtSICIFR.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(7))
            .tbtSICXCountry.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(8))
            .tbtSICSolo.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(9))
            .tbtSICDualR.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(10))
            .tbtSICSimIFR.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(11))
            .tbtSICFormation.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(12))
            .tbtSICSimulator.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(13))
            .tbtSICCust01.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(14))
            .tbtSICCust02.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(15))

            .tbtSICPrimary.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(16))
            .tbtSICSecondary.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(17))
            .tbtSICInstructor.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(18))
            .tbtSICEvaluator.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(19))
            .tbtSICOther.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(20))

            .dtvSIC.Items.Item(0).Text = Format(MakeInt(dt.Rows(rowIndex).Item(21)), "##,##0")
            .dtvSIC.Items.Item(1).Text = Format(MakeInt(dt.Rows(rowIndex).Item(22)), "##,##0")

            ' Here the checkboxes are set before the total is computed. The order does not matter
            ' because both use tmpCheckArray and neither reads the other.
            tmpCheckArray = MakeString(dt.Rows(rowIndex).Item(23))
            .cbSIC1.Checked = MakeBoolean(Mid(tmpCheckArray, 3, 1))
            .cbSIC2.Checked = MakeBoolean(Mid(tmpCheckArray, 4, 1))
            .cbSIC3.Checked = MakeBoolean(Mid(tmpCheckArray, 5, 1))
            .cbSIC4.Checked = MakeBoolean(Mid(tmpCheckArray, 6, 1))
            .cbSIC5.Checked = MakeBoolean(Mid(tmpCheckArray, 7, 1))
            .cbSIC6.Checked = MakeBoolean(Mid(tmpCheckArray, 8, 1))
            .cbSIC7.Checked = MakeBoolean(Mid(tmpCheckArray, 9, 1))
            .cbSIC8.Checked = MakeBoolean(Mid(tmpCheckArray, 10, 1))
            .cbSIC9.Checked = MakeBoolean(Mid(tmpCheckArray, 11, 1))
            .cbSIC10.Checked = MakeBoolean(Mid(tmpCheckArray, 12, 1))
            .cbSIC11.Checked = MakeBoolean(Mid(tmpCheckArray, 13, 1))
            .cbSIC12.Checked = MakeBoolean(Mid(tmpCheckArray, 14, 1))
            .cbSIC13.Checked = MakeBoolean(Mid(tmpCheckArray, 15, 1))
            .cbSIC14.Checked = MakeBoolean(Mid(tmpCheckArray, 16, 1))
            .cbSIC15.Checked = MakeBoolean(Mid(tmpCheckArray, 17, 1))

            ' The reset is needed because roleTotal still holds the PIC sum. Without it, the SIC
            ' total would include the PIC minutes.
            roleTotal = 0

            For j = 3 To 17
                If MakeBoolean(Mid(tmpCheckArray, j, 1)) Then
                    roleTotal = roleTotal + MakeInt(dt.Rows(rowIndex).Item(j + 3))
                End If
            Next j

            .tbtSICTotal.ValueMinutes = roleTotal

            ' Other details

            rowIndex = 0

            ' Other reads row 0, which is year 0. When fewer than three rows were found, PIC read
            ' this same row.
            .tbtONight.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(6))
            .tbtOIFR.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(7))
            .tbtOXCountry.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(8))
            .tbtOSolo.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(9))
            .tbtODualR.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(10))
            .tbtOSimIFR.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(11))
            .tbtOFormation.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(12))
            .tbtOSimulator.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(13))
            .tbtOCust01.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(14))
            .tbtOCust02.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(15))

            .tbtOPrimary.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(16))
            .tbtOSecondary.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(17))
            .tbtOInstructor.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(18))
            .tbtOEvaluator.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(19))
            .tbtOOther.ValueMinutes = MakeInt(dt.Rows(rowIndex).Item(20))

            .dtvOther.Items.Item(0).Text = Format(MakeInt(dt.Rows(rowIndex).Item(21)), "##,##0")
            .dtvOther.Items.Item(1).Text = Format(MakeInt(dt.Rows(rowIndex).Item(22)), "##,##0")

            tmpCheckArray = MakeString(dt.Rows(rowIndex).Item(23))
            .cbO1.Checked = MakeBoolean(Mid(tmpCheckArray, 3, 1))
            .cbO2.Checked = MakeBoolean(Mid(tmpCheckArray, 4, 1))
            .cbO3.Checked = MakeBoolean(Mid(tmpCheckArray, 5, 1))
            .cbO4.Checked = MakeBoolean(Mid(tmpCheckArray, 6, 1))
            .cbO5.Checked = MakeBoolean(Mid(tmpCheckArray, 7, 1))
            .cbO6.Checked = MakeBoolean(Mid(tmpCheckArray, 8, 1))
            .cbO7.Checked = MakeBoolean(Mid(tmpCheckArray, 9, 1))
            .cbO8.Checked = MakeBoolean(Mid(tmpCheckArray, 10, 1))
            .cbO9.Checked = MakeBoolean(Mid(tmpCheckArray, 11, 1))
            .cbO10.Checked = MakeBoolean(Mid(tmpCheckArray, 12, 1))
            .cbO11.Checked = MakeBoolean(Mid(tmpCheckArray, 13, 1))
            .cbO12.Checked = MakeBoolean(Mid(tmpCheckArray, 14, 1))
            .cbO13.Checked = MakeBoolean(Mid(tmpCheckArray, 15, 1))
            .cbO14.Checked = MakeBoolean(Mid(tmpCheckArray, 16, 1))
            .cbO15.Checked = MakeBoolean(Mid(tmpCheckArray, 17, 1))

            roleTotal = 0

            For j = 3 To 17
                If MakeBoolean(Mid(tmpCheckArray, j, 1)) Then
                    roleTotal = roleTotal + MakeInt(dt.Rows(rowIndex).Item(j + 3))
                End If
            Next j

            .tbtOTotal.ValueMinutes = roleTotal

            ' The grand total adds the three group totals just stored on the form, so it must come
            ' after all three loops.
            .tbtGrandTotal.ValueMinutes = .tbtPICTotal.ValueMinutes + .tbtSICTotal.ValueMinutes + .tbtOTotal.ValueMinutes

        End With
    End Sub

    ''' <summary>
    ''' Brings an aircraft type's rows up to the year 0/1/2 layout that ShowInitialAcftTimes reads
    ''' by position. intRetVal and dt are ByRef, so when it reloads, the caller sees the new row
    ''' count and table. With more than three rows, neither block runs and both arguments are left
    ''' unchanged.
    ''' </summary>
    Public Sub HandleLegacyDatabase(ByRef intRetVal As Integer, ByVal ac As AcftType, ByRef dt As DataTable)
        Dim dt2 As DataTable = New DataTable
        Dim newID As Integer
        Dim nRecs As Integer
        Dim tmpRetVal As Integer
        Dim strTmp As String
        ' This parameterized lookup finds whether a row exists for a given year and type.
        ' ExecParams returning 0 is taken to mean no such row.
        Dim strYearRow As String = "SELECT AnnTotalID FROM tblAnnualTotals WHERE intYear = ? AND SubCat1 = ?"

        strTmp = "SELECT Max(tblAnnualTotals.AnnTotalID) AS MaxOfAnnTotalID FROM tblAnnualTotals"
        ' The new IDs continue from the largest AnnTotalID in the whole table, not just this
        ' type's rows.
        ExecSQL(strTmp, tmpRetVal, dt2)
        If tmpRetVal = 0 Then
            newID = 1
        Else
            ' Up to three IDs are drawn from this one value: newID for year 1, newID+1 for year 2
            ' and newID+2 for year 0. For example, with a maximum of 40, the new rows would get
            ' 41, 42 and 43. If an insert is skipped, its ID simply goes unused.
            newID = MakeInt(dt2.Rows(0).Item(0)) + 1
        End If

        ' Ensure there is a record with year 1
        If intRetVal = 0 Then
            ' The seventeen zeros give one flag character per CheckArray position, all cleared.
            ' The new row therefore adds nothing to any total until flags are set.
            strTmp = "INSERT INTO tblAnnualTotals ( AnnTotalID, intYear, SubCat1, CheckArray ) VALUES (" & newID & ", " & 1 & ", " & CStr(ac.id) & ", ""00000000000000000"")"
            ExecSQL(strTmp, nRecs)
        End If

        ' This block moves any existing entries that might be filed under the year 1930 to year 1
        If intRetVal < 3 Then
            ' A row still filed under 1930 would sort after year 2 and break the positional
            ' mapping. Moving it to year 1 lets it serve as the PIC row.
            strTmp = "UPDATE tblAnnualTotals SET tblAnnualTotals.intYear = " & 1 & " WHERE (((tblAnnualTotals.intYear)=1930) AND ((tblAnnualTotals.SubCat1)=" & CStr(ac.id) & "))"
            ExecSQL(strTmp, nRecs)
            ' Year 2 holds SIC and year 0 holds Other. Each is added only where the type lacks it,
            ' with all flags cleared, so its totals start at zero.
            strTmp = "INSERT INTO tblAnnualTotals ( AnnTotalID, intYear, SubCat1, CheckArray ) VALUES (" & newID + 1 & ", " & 2 & _
                        ", " & CStr(ac.id) & ", ""00000000000000000"")"
            ' Checking before each insert lets this block run on a type that already has some of
            ' the rows without adding a second row for that year.
            If ExecParams(strYearRow, New Object() {2, ac.id}, New DataTable) = 0 Then ExecSQL(strTmp, nRecs)
            strTmp = "INSERT INTO tblAnnualTotals ( AnnTotalID, intYear, SubCat1, CheckArray ) VALUES (" & newID + 2 & ", " & 0 & _
                        ", " & CStr(ac.id) & ", ""00000000000000000"")"
            If ExecParams(strYearRow, New Object() {0, ac.id}, New DataTable) = 0 Then ExecSQL(strTmp, nRecs)
            ' Re-running the same query as ShowInitialAcftTimes writes the new count into
            ' intRetVal and the new rows into dt for the caller.
            strTmp = "SELECT tblAnnualTotals.* FROM tblAnnualTotals WHERE (((tblAnnualTotals.SubCat1)=" & CStr(ac.id) & "))" & " ORDER BY tblAnnualTotals.intYear"
            ExecSQL(strTmp, intRetVal, dt)
        End If
    End Sub

    ''' <summary>
    ''' Applies the same flag rule as the load loop in ShowInitialAcftTimes, but reads the form's
    ''' current PIC checkboxes and minute fields. The sum therefore reflects any changes made on the
    ''' form since loading. cbN pairs with the Nth minute field, from Night through Other.
    ''' </summary>
    Public Function addPICInitVals() As Integer
        Dim tmp As Integer = 0
        With frmUtil
            If .cb1.Checked Then tmp += .tbtPICNight.ValueMinutes
            If .cb2.Checked Then tmp += .tbtPICIFR.ValueMinutes
            If .cb3.Checked Then tmp += .tbtPICXCountry.ValueMinutes
            If .cb4.Checked Then tmp += .tbtPICSolo.ValueMinutes
            If .cb5.Checked Then tmp += .tbtPICDualR.ValueMinutes
            If .cb6.Checked Then tmp += .tbtPICSimIFR.ValueMinutes
            If .cb7.Checked Then tmp += .tbtPICFormation.ValueMinutes
            If .cb8.Checked Then tmp += .tbtPICSimulator.ValueMinutes
            If .cb9.Checked Then tmp += .tbtPICCust01.ValueMinutes
            If .cb10.Checked Then tmp += .tbtPICCust02.ValueMinutes
            If .cb11.Checked Then tmp += .tbtPICPrimary.ValueMinutes
            If .cb12.Checked Then tmp += .tbtPICSecondary.ValueMinutes
            If .cb13.Checked Then tmp += .tbtPICInstructor.ValueMinutes
            If .cb14.Checked Then tmp += .tbtPICEvaluator.ValueMinutes
            If .cb15.Checked Then tmp += .tbtPICOther.ValueMinutes
        End With
        addPICInitVals = tmp
    End Function

    ''' <summary>
    ''' Builds the SIC counterpart of addPICInitVals from the cbSIC checkboxes and the tbtSIC minute
    ''' fields. It uses the same pairing, and the result is 0 when no box is checked.
    ''' </summary>
    Public Function addSICInitVals() As Integer
        Dim tmp As Integer = 0
        With frmUtil
            If .cbSIC1.Checked Then tmp += .tbtSICNight.ValueMinutes
            If .cbSIC2.Checked Then tmp += .tbtSICIFR.ValueMinutes
            If .cbSIC3.Checked Then tmp += .tbtSICXCountry.ValueMinutes
            If .cbSIC4.Checked Then tmp += .tbtSICSolo.ValueMinutes
            If .cbSIC5.Checked Then tmp += .tbtSICDualR.ValueMinutes
            If .cbSIC6.Checked Then tmp += .tbtSICSimIFR.ValueMinutes
            If .cbSIC7.Checked Then tmp += .tbtSICFormation.ValueMinutes
            If .cbSIC8.Checked Then tmp += .tbtSICSimulator.ValueMinutes
            If .cbSIC9.Checked Then tmp += .tbtSICCust01.ValueMinutes
            If .cbSIC10.Checked Then tmp += .tbtSICCust02.ValueMinutes
            If .cbSIC11.Checked Then tmp += .tbtSICPrimary.ValueMinutes
            If .cbSIC12.Checked Then tmp += .tbtSICSecondary.ValueMinutes
            If .cbSIC13.Checked Then tmp += .tbtSICInstructor.ValueMinutes
            If .cbSIC14.Checked Then tmp += .tbtSICEvaluator.ValueMinutes
            If .cbSIC15.Checked Then tmp += .tbtSICOther.ValueMinutes
        End With
        addSICInitVals = tmp
    End Function

End Module
