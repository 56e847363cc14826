' Builds Access-style SQL text for the totals screen and reads stored totals with it.
' bitstringFilter turns a three-character flag string into a WHERE clause over tblFlightLogPPC,
' taking dates from frmTotals. TotalInitialValues picks a tblAnnualTotals column for a category,
' checks the aircraft's rows and passes them to HandleLegacyDatabase unless there are three. It
' then uses TotalsBitFilter, keyed by the frmTotals checkboxes, to sum that column.
Imports QuabeTor.DataClasses

Partial Module NORTENEXFunctions

#Region "Totals"
	''' <summary>
	''' Reading the cases: a first "0" adds intType = ac.id, a middle "0" adds booCommander or
	''' booSIC according to cmd.id, and a last "0" adds the dtpFrom to dtpTo range. For example,
	''' "010" filters by aircraft type and date but not by command. Only the five cases 111, 110,
	''' 100, 011 and 010 exclude deadhead legs. Any string outside the eight cases leaves strFilter
	''' unassigned, so Nothing is returned.
	''' </summary>
	Public Function bitstringFilter(ByVal strBit As String, ByVal cmd As PICType, ByVal ac As AcftType) As String
		Dim strFilter As String
		' Dates are formatted as "dd MMM yyyy" in en-US and wrapped in # so the literal reads the
		' same whatever the machine culture is.
		Dim enUs As New System.Globalization.CultureInfo("en-US")
		Select Case strBit
			Case "111"
				strFilter = strFilter & "WHERE (((tblFlightLogPPC.booDeadhead)=False))"
			Case "110"
				' Both range ends use >= and <=, so flights on the From and To days are included.
				strFilter = strFilter & "WHERE (((tblFlightLogPPC.dteDate)>=#" & frmTotals.dtpFrom.Value.ToString("dd MMM yyyy", enUs) & "# And (tblFlightLogPPC.dteDate)<=#" & frmTotals.dtpTo.Value.ToString("dd MMM yyyy", enUs) & "#) AND ((tblFlightLogPPC.booDeadhead)=False));"
			Case "100"
				If cmd.id = PICType.CmdType.PIC Then
					strFilter = strFilter & "WHERE (((tblFlightLogPPC.booCommander)=True) AND ((tblFlightLogPPC.dteDate)>=#" & frmTotals.dtpFrom.Value.ToString("dd MMM yyyy", enUs) & "# And (tblFlightLogPPC.dteDate)<=#" & frmTotals.dtpTo.Value.ToString("dd MMM yyyy", enUs) & "#) AND ((tblFlightLogPPC.booDeadhead)=False))"
				Else
					strFilter = strFilter & "WHERE (((tblFlightLogPPC.booSIC)=True) AND ((tblFlightLogPPC.dteDate)>=#" & frmTotals.dtpFrom.Value.ToString("dd MMM yyyy", enUs) & "# And (tblFlightLogPPC.dteDate)<=#" & frmTotals.dtpTo.Value.ToString("dd MMM yyyy", enUs) & "#) AND ((tblFlightLogPPC.booDeadhead)=False))"
				End If
			Case "101"
				If cmd.id = PICType.CmdType.PIC Then
					strFilter = strFilter & "WHERE (((tblFlightLogPPC.booCommander)=True))"
				Else
					strFilter = strFilter & "WHERE (((tblFlightLogPPC.booSIC)=True))"
				End If
			Case "011"
				strFilter = strFilter & "WHERE (((tblFlightLogPPC.intType)=" & ac.id & ") AND ((tblFlightLogPPC.booDeadhead)=False))"
			Case "010"
				strFilter = strFilter & "WHERE (((tblFlightLogPPC.intType)=" & ac.id & ") AND ((tblFlightLogPPC.dteDate)>=#" & frmTotals.dtpFrom.Value.ToString("dd MMM yyyy", enUs) & "# And (tblFlightLogPPC.dteDate)<=#" & frmTotals.dtpTo.Value.ToString("dd MMM yyyy", enUs) & "#) AND ((tblFlightLogPPC.booDeadhead)=False))"
			Case "001"
				If cmd.id = PICType.CmdType.PIC Then
					strFilter = strFilter & "WHERE (((tblFlightLogPPC.booCommander)=True) And ((tblFlightLogPPC.intType)=" & ac.id & "))"
				Else
					strFilter = strFilter & "WHERE (((tblFlightLogPPC.booSIC)=True) And ((tblFlightLogPPC.intType)=" & ac.id & "))"
				End If
			Case "000"
				If cmd.id = PICType.CmdType.PIC Then
					strFilter = strFilter & "WHERE (((tblFlightLogPPC.booCommander)=True) AND ((tblFlightLogPPC.intType)=" & ac.id & ") AND ((tblFlightLogPPC.dteDate)>=#" & frmTotals.dtpFrom.Value.ToString("dd MMM yyyy", enUs) & "# And (tblFlightLogPPC.dteDate)<=#" & frmTotals.dtpTo.Value.ToString("dd MMM yyyy", enUs) & "#));"
				Else
					strFilter = strFilter & "WHERE (((tblFlightLogPPC.booSIC)=True) AND ((tblFlightLogPPC.intType)=" & ac.id & ") AND ((tblFlightLogPPC.dteDate)>=#" & frmTotals.dtpFrom.Value.ToString("dd MMM yyyy", enUs) & "# And (tblFlightLogPPC.dteDate)<=#" & frmTotals.dtpTo.Value.ToString("dd MMM yyyy", enUs) & "#));"
				End If
		End Select
		Return strFilter
	End Function

	''' <summary>
	''' The query runs twice. The first read checks how many rows the aircraft has, and the second
	''' read, filtered by the checkboxes, supplies the rows that are summed.
	''' </summary>
	Public Function TotalInitialValues(ByVal category As tbtNames, ByVal cmd As PICType) As Integer
		Dim ac As New AcftType
		Dim strSubCat As String
		Dim dtResults As DataTable

		' The aircraft comes from the form, not from a parameter, so frmTotals must have a
		' selected type.
		ac = frmTotals.cboType.SelectedItem
		Select Case category
			Case tbtNames.Cust01
				strSubCat = "SubCat12"
			Case tbtNames.Cust02
				strSubCat = "SubCat13"
			Case tbtNames.DualR
				strSubCat = "SubCat8"
			Case tbtNames.Evaluator
				strSubCat = "SubCat17"
			Case tbtNames.Formation
				strSubCat = "SubCat10"
			Case tbtNames.GrandTotal
				' GrandTotal is the one category that reads a column not named SubCatN.
				strSubCat = "dblYTDTotals"
			Case tbtNames.IFR
				strSubCat = "SubCat5"
			Case tbtNames.Instructor
				strSubCat = "SubCat16"
			Case tbtNames.Night
				strSubCat = "SubCat4"
			Case tbtNames.Other
				strSubCat = "SubCat18"
			Case tbtNames.Primary
				strSubCat = "SubCat14"
			Case tbtNames.Secondary
				strSubCat = "SubCat15"
			Case tbtNames.SimIFR
				strSubCat = "SubCat9"
			Case tbtNames.Simulator
				strSubCat = "SubCat11"
			Case tbtNames.Solo
				strSubCat = "SubCat7"
			Case tbtNames.XCountry
				strSubCat = "SubCat6"
			Case tbtNames.Pax
				strSubCat = "SubCat19"
			Case tbtNames.Cargo
				strSubCat = "SubCat20"
		End Select
		Dim sqlString As String = "SELECT tblAnnualTotals." & strSubCat & " FROM tblAnnualTotals "
		' SubCat1 holds the aircraft id here, and ordering by intYear keeps the rows in
		' command-category order.
		sqlString &= "WHERE (((tblAnnualTotals.SubCat1)=" & ac.id & ")) ORDER BY tblAnnualTotals.intYear"
		Dim strRecCount As String
		DataFunctions.ExecSQL(sqlString, strRecCount, dtResults)

		' strRecCount is a string, so it is converted for comparison with 3. Three rows per
		' aircraft match the intYear values 0, 1 and 2 that TotalsBitFilter reads.
		If strRecCount = 3 Then
		Else
			HandleLegacyDatabase(strRecCount, ac, dtResults)
		End If

		' The first flag character is the all-aircraft box and the second is the command box, so
		' both checked gives "11".
		Dim filter As String = bit(frmTotals.chkAllAcft.Checked) & bit(frmTotals.chkCommand.Checked)

		sqlString = "SELECT tblAnnualTotals." & strSubCat & " FROM tblAnnualTotals "
		sqlString &= TotalsBitFilter(filter, cmd, ac)

		DataFunctions.ExecSQL(sqlString, strRecCount, dtResults)

		Dim total As Integer = 0

		For Each dr As DataRow In dtResults.Rows
			' Each matching row adds its single selected column, converted by MakeInt.
			total += MakeInt(dr(0))
		Next
		Return total
	End Function


	''' <summary>
	''' The first character widens the filter to all aircraft and the second to all command
	''' categories. intYear is matched against cmd.id, so it acts as the command-category key. Any
	''' other string returns Nothing.
	''' </summary>
	Public Function TotalsBitFilter(ByVal strBit As String, ByVal cmd As PICType, ByVal ac As AcftType) As String
		Select Case strBit
			Case "00" 'Single Acft Single Cmd
				Return "WHERE (((tblAnnualTotals.intYear)=" & cmd.id & ") AND ((tblAnnualTotals.SubCat1)=" & ac.id & "))"
			Case "01" 'Single Acft All Cmd
				' This selects the aircraft's rows for intYear 0, 1 and 2, so "01" sums three
				' rows.
				Return "WHERE (((tblAnnualTotals.SubCat1)=" & ac.id & ") AND ((tblAnnualTotals.intYear)=0)) OR (((tblAnnualTotals.SubCat1)=" & ac.id & ") AND ((tblAnnualTotals.intYear)=1)) OR (((tblAnnualTotals.SubCat1)=" & ac.id & ") AND ((tblAnnualTotals.intYear)=2))"
			Case "10" 'All Acft Single Cmd
				Return "WHERE (((tblAnnualTotals.intYear)=" & cmd.id & "))"
			Case "11" 'All Acft All Cmd
				Return "WHERE (((tblAnnualTotals.intYear)=0)) OR (((tblAnnualTotals.intYear)=1)) OR (((tblAnnualTotals.intYear)=2))"
		End Select
	End Function
#End Region
End Module
