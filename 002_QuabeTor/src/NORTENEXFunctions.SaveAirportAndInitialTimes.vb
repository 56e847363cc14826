' Saves user edits for two things: an airport record, and the starting time totals for an aircraft
' type. SaveICAOInfo writes the airport code and name to tblICAO. It then copies the same values
' into the tblICAO and tblICAO_1 tables held in frmMain's dataset, and reloads the search form's
' airport combo if that form exists. SaveInitialAcftTimes reads frmUtil's time boxes, checkboxes
' and two-item lists for three categories. It writes each category to its own tblAnnualTotals row,
' keyed by intYear code and aircraft id.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data.OleDb
Imports ADODB
Imports System.Windows.Forms
Imports System.Data
Imports DataClasses

Partial Module NORTENEXFunctions

    ''' <summary>
    ''' Returns False when the name is empty or when the cached rows cannot be updated. If the
    ''' database update throws, the message is shown and the method still goes on to the cache, so
    ''' True can come back even though that write failed.
    ''' </summary>
    Public Function SaveICAOInfo(ByVal apt As DataClasses.ICAOdata) As Boolean
        Dim intRecs As Integer
        Dim icaoRow1 As DataRow
        Dim icaoRow As DataRow
        Dim ds As DataSet
        Dim SQL As String
        Dim selidx As Integer

        ' Under VB string comparison a Nothing name also equals "", so either case stops here
        ' before anything is written.
        If apt.Name = "" Then Return False
        ds = New DataSet

        Try
            ' The database gets the code upper-cased and trimmed, and so do the cached rows
            ' below. Embedded double quotes are doubled because both values sit
            ' inside double-quoted SQL literals.
            SQL = "UPDATE tblICAO SET tblICAO.ICAO = """ & Replace(apt.Name.ToUpper.Trim, """", """""") & _
                    """, tblICAO.AirportName = """ & Replace(apt.AirportName, """", """""") & _
                    """ WHERE (((tblICAO.ICAOID)=" & apt.id & "))"
            ' The affected-record count placed in intRecs is not checked afterwards.
            ExecSQL(SQL, intRecs)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Update Airport Error")
        End Try

        Try
            ' Rows.Find looks up by primary key and returns Nothing when apt.id is absent.
            ' Indexing that Nothing row then throws, which lands in the Catch and returns False.
            icaoRow = frmMain.objdsNORTENEX.tblICAO.Rows.Find(apt.id)
            ' Column 1 gets the same upper-cased, trimmed code sent to the database, and column 3
            ' gets the name as given.
            icaoRow(1) = apt.Name.ToUpper.Trim
            icaoRow(3) = apt.AirportName
            ' The second cached table receives identical values so both copies agree with each
            ' other and with the database.
            icaoRow1 = frmMain.objdsNORTENEX.tblICAO_1.Rows.Find(apt.id)
            icaoRow1(1) = apt.Name.ToUpper.Trim
            icaoRow1(3) = apt.AirportName

            ' The combo is refreshed only when the search form has been created, so the new code
            ' shows without reopening it.
            If Not frmSearch Is Nothing Then
                ' The index is saved before the reload, which repopulates the list, and is
                ' restored afterwards by position.
                selidx = frmSearch.cboICAO.SelectedIndex
                LoadICAOComboListBox(frmSearch.cboICAO, False)

                frmSearch.cboICAO.SelectedIndex = selidx
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, apt.Name & " tblICAO Error")
            Return False
        End Try

        Return True

    End Function


    ''' <summary>
    ''' Writes three category rows for aircraft ac.id, using intYear codes 1 (PIC), 2 (SIC) and 0
    ''' (other times). Errors are only shown in a message; nothing is returned to the caller.
    ''' </summary>
    Public Sub SaveInitialAcftTimes(ByVal ac As DataClasses.AcftType)
        Dim SQL As String
        Dim intRecs As Integer
        Dim ckarray As String

        ' A Nothing aircraft leaves the method before any database write.
        If ac Is Nothing Then Exit Sub
        'Pilot Time
        ckarray = "11"
        ' All three updates share one Try. If the second update throws, the first row stays
        ' written and the third is never attempted.
        Try
            'PIC
            'Cat 1 PIC
            ckarray = ckarray & bit(frmUtil.cb1.Checked)
            ckarray = ckarray & bit(frmUtil.cb2.Checked)
            ckarray = ckarray & bit(frmUtil.cb3.Checked)
            ckarray = ckarray & bit(frmUtil.cb4.Checked)
            ckarray = ckarray & bit(frmUtil.cb5.Checked)
            ckarray = ckarray & bit(frmUtil.cb6.Checked)
            ckarray = ckarray & bit(frmUtil.cb7.Checked)
            ckarray = ckarray & bit(frmUtil.cb8.Checked)
            ckarray = ckarray & bit(frmUtil.cb9.Checked)
            ckarray = ckarray & bit(frmUtil.cb10.Checked)
            ckarray = ckarray & bit(frmUtil.cb11.Checked)
            ckarray = ckarray & bit(frmUtil.cb12.Checked)
            ckarray = ckarray & bit(frmUtil.cb13.Checked)
            ckarray = ckarray & bit(frmUtil.cb14.Checked)
            ckarray = ckarray & bit(frmUtil.cb15.Checked)

            ' dblYTDTotals takes the total minutes and SubCat4 to SubCat18 take the minutes of the
            ' fifteen detail boxes in fixed order. SubCat19 and SubCat20 take MakeInt of the first
            ' two dvPIC items, so a list with fewer than two items throws. The row is matched on
            ' intYear 1 and SubCat1 equal to the aircraft id.
            SQL = "UPDATE tblAnnualTotals SET tblAnnualTotals.dblYTDTotals = " & frmUtil.tbtPICTotal.ValueMinutes & _
                ", tblAnnualTotals.SubCat4 = " & frmUtil.tbtPICNight.ValueMinutes & _
                ",  tblAnnualTotals.SubCat5 = " & frmUtil.tbtPICIFR.ValueMinutes & _
                ",  tblAnnualTotals.SubCat6 = " & frmUtil.tbtPICXCountry.ValueMinutes & _
                ",  tblAnnualTotals.SubCat7 = " & frmUtil.tbtPICSolo.ValueMinutes & _
                ",  tblAnnualTotals.SubCat8 = " & frmUtil.tbtPICDualR.ValueMinutes & _
                ",  tblAnnualTotals.SubCat9 = " & frmUtil.tbtPICSimIFR.ValueMinutes & _
                ",  tblAnnualTotals.SubCat10 = " & frmUtil.tbtPICFormation.ValueMinutes & _
                ",  tblAnnualTotals.SubCat11 = " & frmUtil.tbtPICSimulator.ValueMinutes & _
                ",  tblAnnualTotals.SubCat12 = " & frmUtil.tbtPICCust01.ValueMinutes & _
                ",  tblAnnualTotals.SubCat13 = " & frmUtil.tbtPICCust02.ValueMinutes & _
                ",  tblAnnualTotals.SubCat14 = " & frmUtil.tbtPICPrimary.ValueMinutes & _
                ",  tblAnnualTotals.SubCat15 = " & frmUtil.tbtPICSecondary.ValueMinutes & _
                ",  tblAnnualTotals.SubCat16 = " & frmUtil.tbtPICInstructor.ValueMinutes & _
                ",  tblAnnualTotals.SubCat17 = " & frmUtil.tbtPICEvaluator.ValueMinutes & _
                ",  tblAnnualTotals.SubCat18 = " & frmUtil.tbtPICOther.ValueMinutes & _
                ",  tblAnnualTotals.SubCat19 = " & MakeInt(frmUtil.dvPIC.Items(0).Text) & _
                ",  tblAnnualTotals.SubCat20 = " & MakeInt(frmUtil.dvPIC.Items(1).Text) & _
                ",  tblAnnualTotals.CheckArray = """ & ckarray & _
                """ WHERE (((tblAnnualTotals.intYear)=" & 1 & ") " & _
                "AND ((tblAnnualTotals.SubCat1)=" & ac.id & "))"
            ' As an UPDATE, this changes only a row that already exists. If no row matches intYear
            ' and aircraft id, nothing is written.
            ExecSQL(SQL, intRecs)
            'Cat 2 SIC
            'cat2 SIC
            ckarray = "11"
            ckarray = ckarray & bit(frmUtil.cbSIC1.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC2.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC3.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC4.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC5.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC6.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC7.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC8.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC9.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC10.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC11.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC12.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC13.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC14.Checked)
            ckarray = ckarray & bit(frmUtil.cbSIC15.Checked)
            ' Same column layout as the PIC statement, filled from the SIC controls, with SubCat19
            ' and SubCat20 from dtvSIC and the row matched on intYear 2.
            SQL = "UPDATE tblAnnualTotals SET tblAnnualTotals.dblYTDTotals = " & frmUtil.tbtSICTotal.ValueMinutes & _
                ", tblAnnualTotals.SubCat4 = " & frmUtil.tbtSICNight.ValueMinutes & _
                ",  tblAnnualTotals.SubCat5 = " & frmUtil.tbtSICIFR.ValueMinutes & _
                ",  tblAnnualTotals.SubCat6 = " & frmUtil.tbtSICXCountry.ValueMinutes & _
                ",  tblAnnualTotals.SubCat7 = " & frmUtil.tbtSICSolo.ValueMinutes & _
                ",  tblAnnualTotals.SubCat8 = " & frmUtil.tbtSICDualR.ValueMinutes & _
                ",  tblAnnualTotals.SubCat9 = " & frmUtil.tbtSICSimIFR.ValueMinutes & _
                ",  tblAnnualTotals.SubCat10 = " & frmUtil.tbtSICFormation.ValueMinutes & _
                ",  tblAnnualTotals.SubCat11 = " & frmUtil.tbtSICSimulator.ValueMinutes & _
                ",  tblAnnualTotals.SubCat12 = " & frmUtil.tbtSICCust01.ValueMinutes & _
                ",  tblAnnualTotals.SubCat13 = " & frmUtil.tbtSICCust02.ValueMinutes & _
                ",  tblAnnualTotals.SubCat14 = " & frmUtil.tbtSICPrimary.ValueMinutes & _
                ",  tblAnnualTotals.SubCat15 = " & frmUtil.tbtSICSecondary.ValueMinutes & _
                ",  tblAnnualTotals.SubCat16 = " & frmUtil.tbtSICInstructor.ValueMinutes & _
                ",  tblAnnualTotals.SubCat17 = " & frmUtil.tbtSICEvaluator.ValueMinutes & _
                ",  tblAnnualTotals.SubCat18 = " & frmUtil.tbtSICOther.ValueMinutes & _
                ",  tblAnnualTotals.SubCat19 = " & MakeInt(frmUtil.dtvSIC.Items(0).Text) & _
                ",  tblAnnualTotals.SubCat20 = " & MakeInt(frmUtil.dtvSIC.Items(1).Text) & _
                ",  tblAnnualTotals.CheckArray = """ & ckarray & _
                """ WHERE (((tblAnnualTotals.intYear)=" & 2 & ") " & _
                "AND ((tblAnnualTotals.SubCat1)=" & ac.id & "))"
            ' Runs only if the PIC update completed without an exception.
            ExecSQL(SQL, intRecs)
            'Cat 4 Other
            'Cat 4 Other Times
            ckarray = "11"
            ckarray = ckarray & bit(frmUtil.cbO1.Checked)
            ckarray = ckarray & bit(frmUtil.cbO2.Checked)
            ckarray = ckarray & bit(frmUtil.cbO3.Checked)
            ckarray = ckarray & bit(frmUtil.cbO4.Checked)
            ckarray = ckarray & bit(frmUtil.cbO5.Checked)
            ckarray = ckarray & bit(frmUtil.cbO6.Checked)
            ckarray = ckarray & bit(frmUtil.cbO7.Checked)
            ckarray = ckarray & bit(frmUtil.cbO8.Checked)
            ckarray = ckarray & bit(frmUtil.cbO9.Checked)
            ckarray = ckarray & bit(frmUtil.cbO10.Checked)
            ckarray = ckarray & bit(frmUtil.cbO11.Checked)
            ckarray = ckarray & bit(frmUtil.cbO12.Checked)
            ckarray = ckarray & bit(frmUtil.cbO13.Checked)
            ckarray = ckarray & bit(frmUtil.cbO14.Checked)
            ckarray = ckarray & bit(frmUtil.cbO15.Checked)
            ' Same layout again, filled from the other-times controls and dtvOther, written to the
            ' row with intYear 0.
            SQL = "UPDATE tblAnnualTotals SET tblAnnualTotals.dblYTDTotals = " & frmUtil.tbtOTotal.ValueMinutes & _
                ", tblAnnualTotals.SubCat4 = " & frmUtil.tbtONight.ValueMinutes & _
                ",  tblAnnualTotals.SubCat5 = " & frmUtil.tbtOIFR.ValueMinutes & _
                ",  tblAnnualTotals.SubCat6 = " & frmUtil.tbtOXCountry.ValueMinutes & _
                ",  tblAnnualTotals.SubCat7 = " & frmUtil.tbtOSolo.ValueMinutes & _
                ",  tblAnnualTotals.SubCat8 = " & frmUtil.tbtODualR.ValueMinutes & _
                ",  tblAnnualTotals.SubCat9 = " & frmUtil.tbtOSimIFR.ValueMinutes & _
                ",  tblAnnualTotals.SubCat10 = " & frmUtil.tbtOFormation.ValueMinutes & _
                ",  tblAnnualTotals.SubCat11 = " & frmUtil.tbtOSimulator.ValueMinutes & _
                ",  tblAnnualTotals.SubCat12 = " & frmUtil.tbtOCust01.ValueMinutes & _
                ",  tblAnnualTotals.SubCat13 = " & frmUtil.tbtOCust02.ValueMinutes & _
                ",  tblAnnualTotals.SubCat14 = " & frmUtil.tbtOPrimary.ValueMinutes & _
                ",  tblAnnualTotals.SubCat15 = " & frmUtil.tbtOSecondary.ValueMinutes & _
                ",  tblAnnualTotals.SubCat16 = " & frmUtil.tbtOInstructor.ValueMinutes & _
                ",  tblAnnualTotals.SubCat17 = " & frmUtil.tbtOEvaluator.ValueMinutes & _
                ",  tblAnnualTotals.SubCat18 = " & frmUtil.tbtOOther.ValueMinutes & _
                ",  tblAnnualTotals.SubCat19 = " & MakeInt(frmUtil.dtvOther.Items(0).Text) & _
                ",  tblAnnualTotals.SubCat20 = " & MakeInt(frmUtil.dtvOther.Items(1).Text) & _
                ",  tblAnnualTotals.CheckArray = """ & ckarray & _
                """ WHERE (((tblAnnualTotals.intYear)=" & 0 & ") " & _
                "AND ((tblAnnualTotals.SubCat1)=" & ac.id & "))"
            ' Last write; it is reached only when both earlier updates succeeded.
            ExecSQL(SQL, intRecs)

        Catch ex As Exception
            ' Shows the exception text. The caller cannot tell which of the three rows, if any,
            ' were saved.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Save Initial Values Error")
        End Try
    End Sub

End Module
