' Builds and runs the SQL behind the flight-log search form, lists lookup entries that no flight
' or event uses, and adds or updates aircraft types. BuildSQL reads its criteria straight from the
' controls on frmSearch and returns a query string, and it reports a readable summary through its
' ByRef argument. All database work goes through DataFunctions.ExecSQL. The aircraft routines
' first write to the database and then mirror the same values into frmMain.objdsNORTENEX and the
' open combo boxes, so the in-memory dataset stays in step without a reload.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module NORTENEXFunctions

    ''' <summary>
    ''' Returns a SELECT for the search form and sets searchfor to the caption describing it. With
    ''' "Return all" checked, searchfor is left untouched. If cboField holds a value no Case
    ''' handles, nothing is assigned and the function returns Nothing.
    ''' </summary>
    Public Function BuildSQL(ByRef searchfor As String) As String

        Dim searchField As String   'what field to search
        Dim dateOperator As String  'comparison to use
        Dim textOperator As String  '=, <> or LIKE for text matches

        ' The three combo values come in through implicit conversion under Option Strict Off and
        ' are pasted into the SQL as written, so each must be a valid operator text such as "=",
        ' "<>" or ">=".
        dateOperator = frmSearch.cboCompare.SelectedItem   'the comparison
        searchField = frmSearch.cboField.SelectedItem     'the field
        textOperator = frmSearch.cboCompText.SelectedItem      'type of match to use
        ' Free text is trimmed and upper-cased once here, and the Crew, Notes and Tail # cases use
        ' it as is. The other cases overwrite it with the name of a combo selection.
        Dim SearchTxt As String
        'trim whitespace and convert to Upper Case
        SearchTxt = VB.UCase(VB.Trim(frmSearch.txtSearchFor.Text))

        ' The base query joins the flight log to tblICAO twice, once for the departure airport and
        ' once through the alias tblICAO_1 for the arrival. It also joins tblAcftType, so From, To
        ' and Type can be filtered by their names.
        Dim c As String     'command
        Dim ct As String     'command that looks at tblEventAcc
        Dim myICAO As DataClasses.ICAOdata    'to get user selected airport from combo box
        'start the sql command
        c = "SELECT tblFlightLogPPC.EventID, tblFlightLogPPC.dteDate AS [Date], " & _
            "tblICAO.ICAO AS [From], tblICAO_1.ICAO AS [To], " & _
            "tblAcftType.AcftTypeName AS Type, tblFlightLogPPC.strTail AS Tail, " & _
            "tblFlightLogPPC.Block AS [Time], tblFlightLogPPC.memCrew AS Crew, " & _
            "tblFlightLogPPC.Notes, tblFlightLogPPC.dteOut, tblFlightLogPPC.dteIn " & _
            "FROM tblAcftType INNER JOIN (tblICAO AS tblICAO_1 INNER JOIN " & _
            "(tblICAO INNER JOIN tblFlightLogPPC ON tblICAO.ICAOID = tblFlightLogPPC.intFrom) " & _
            "ON tblICAO_1.ICAOID = tblFlightLogPPC.intTo) ON tblAcftType.AcftTypeID = tblFlightLogPPC.intType "


        ' The short-cut returns every flight, newest first, without any WHERE clause.
        If frmSearch.chkReturnAll.Checked Then
            BuildSQL = c & "ORDER BY tblFlightLogPPC.dteDate DESC"
            Return BuildSQL
        End If

        ' Same columns as c, but with inner joins through tblEventAcc to tblEventInfo, so only
        ' flights with at least one event record can match. A flight with several matching event
        ' rows comes back once per match.
        ct = "SELECT tblFlightLogPPC.EventID, tblFlightLogPPC.dteDate AS [Date], tblICAO.ICAO AS [From], " & _
            "tblICAO_1.ICAO AS [To], tblAcftType.AcftTypeName AS Type, tblFlightLogPPC.strTail AS Tail, " & _
            "tblFlightLogPPC.Block AS [Time], tblFlightLogPPC.memCrew AS Crew, " & _
            "tblFlightLogPPC.Notes, tblFlightLogPPC.dteOut, tblFlightLogPPC.dteIn " & _
            "FROM ((tblAcftType INNER JOIN (tblICAO AS tblICAO_1 INNER JOIN " & _
            "(tblICAO INNER JOIN tblFlightLogPPC ON tblICAO.ICAOID = tblFlightLogPPC.intFrom) " & _
            "ON tblICAO_1.ICAOID = tblFlightLogPPC.intTo) ON tblAcftType.AcftTypeID = tblFlightLogPPC.intType) " & _
            "INNER JOIN tblEventAcc ON tblFlightLogPPC.EventID = tblEventAcc.LogEventID) " & _
            "INNER JOIN tblEventInfo ON tblEventAcc.EventInfoID = tblEventInfo.EventInfoID "

        ' A fixed en-US culture keeps the month abbreviation in the #dd MMM yyyy# date literal in
        ' English whatever the machine's regional settings.
        Dim MyCultureInfo As New System.Globalization.CultureInfo("en-US")


        ' Each case appends a WHERE on one column plus ORDER BY date descending to c or ct. It
        ' then builds the caption and assigns the result.
        Select Case searchField
            'search type
            Case "Date"
                'search by date in database
                c = c & "WHERE (((tblFlightLogPPC.dteDate)" & dateOperator & "#" & DateValue(frmSearch.dtp1.Value).ToString( _
                    "dd MMM yyyy", MyCultureInfo) & "#)) "
                ' DateValue above drops the time of day from the picker value, so the comparison
                ' runs against a whole date.
                c = c & "ORDER BY tblFlightLogPPC.dteDate DESC"
                'set the search string for datagrid display
                'the ""we are looking for" string
                searchfor = dateOperator & " " & Format(frmSearch.dtp1.Value, "dd MMM yy")
                BuildSQL = c


            ' From, To and Type take an exact name from a combo box rather than typed text.
            Case "From"
                'what are we searhing for?
                myICAO = frmSearch.cboICAO.SelectedItem
                SearchTxt = VB.UCase(VB.Trim(myICAO.Name))

                SearchTxt = VB.UCase(VB.Trim(SearchTxt))

                ' A combo selection is already an exact value, so LIKE is turned into "=". The
                ' caption then shows "=" as well.
                If textOperator = "LIKE" Then textOperator = "="
                ' Embedded double quotes are doubled so the value stays inside the quoted literal.
                ' For example, a name A"B is emitted as "A""B".
                c = c & "WHERE (((tblICAO.ICAO)" & textOperator & """" & VB.Replace(SearchTxt, """", """""") & """)) "
                c = c & "ORDER BY tblFlightLogPPC.dteDate DESC"
                'the ""we are looking for" string
                searchfor = "From " & textOperator & " " & SearchTxt
                BuildSQL = c


            Case "To"
                'what are we searhing for?
                myICAO = frmSearch.cboICAO.SelectedItem
                SearchTxt = VB.UCase(VB.Trim(myICAO.Name))

                If textOperator = "LIKE" Then textOperator = "="
                ' This filters the arrival side through the alias tblICAO_1, while From filters
                ' the tblICAO departure side.
                c = c & "WHERE (((tblICAO_1.ICAO)" & textOperator & """" & VB.Replace(SearchTxt, """", """""") & """)) "
                c = c & "ORDER BY tblFlightLogPPC.dteDate DESC"
                'the ""we are looking for" string
                searchfor = "To " & textOperator & " " & SearchTxt
                BuildSQL = c

            Case "Type"
                'what are we searching for?
                Dim myAcftType As DataClasses.AcftType = frmSearch.cboType.SelectedItem
                SearchTxt = myAcftType.Name
                SearchTxt = VB.UCase(VB.Trim(SearchTxt))

                If textOperator = "LIKE" Then textOperator = "="
                c = c & "WHERE (((tblAcftType.AcftTypeName)" & textOperator & """" & VB.Replace(SearchTxt, """", """""") & """)) "
                c = c & "ORDER BY tblFlightLogPPC.dteDate DESC"
                'the ""we are looking for" string
                searchfor = "Type " & textOperator & " " & SearchTxt
                BuildSQL = c

            ' With LIKE the typed text is wrapped in % so it matches anywhere in the field. For
            ' example, SMITH becomes %SMITH%, and the caption shows the wildcards too.
            Case "Crew"
                If textOperator = "LIKE" Then SearchTxt = "%" & SearchTxt & "%"
                c = c & "WHERE (((tblFlightLogPPC.memCrew)" & textOperator & """" & VB.Replace(SearchTxt, """", """""") & """)) "
                c = c & "ORDER BY tblFlightLogPPC.dteDate DESC"
                'the ""we are looking for" string
                searchfor = "Crew " & textOperator & " " & SearchTxt
                BuildSQL = c

            Case "Notes"
                If textOperator = "LIKE" Then SearchTxt = "%" & SearchTxt & "%"
                ' Unlike the other cases, this one puts spaces around the operator. Either form
                ' yields valid SQL.
                c = c & "WHERE (((tblFlightLogPPC.Notes) " & textOperator & " """ & VB.Replace(SearchTxt, """", """""") & """)) "
                c = c & "ORDER BY tblFlightLogPPC.dteDate DESC"
                'the ""we are looking for" string
                searchfor = "Notes " & textOperator & " " & SearchTxt
                BuildSQL = c


            Case "Tail #"
                If textOperator = "LIKE" Then SearchTxt = "%" & SearchTxt & "%"
                c = c & "WHERE (((tblFlightLogPPC.strTail)" & textOperator & """" & VB.Replace(SearchTxt, """", """""") & """)) "
                c = c & "ORDER BY tblFlightLogPPC.dteDate DESC"
                'the ""we are looking for" string
                searchfor = "Tail #  " & textOperator & " " & SearchTxt
                BuildSQL = c

            ' The four event cases differ only in which combo supplies the event and in the
            ' caption label. All of them filter tblEventInfo.EventName through the ct query.
            Case "TakeOff Event"
                Dim myTakeOffEvent As New DataClasses.EventInfo
                myTakeOffEvent = frmSearch.cboTakeOff.SelectedItem     'the event
                SearchTxt = VB.UCase(myTakeOffEvent.Name)
                ' Under LIKE the pattern is built from the event name as stored, not from the
                ' upper-cased SearchTxt set just above.
                If textOperator = "LIKE" Then SearchTxt = "%" & myTakeOffEvent.Name & "%"
                ct = ct & "WHERE (((tblEventInfo.EventName)" & textOperator & """" & VB.Replace(SearchTxt, """", """""") & """)) "
                ct = ct & "ORDER BY tblFlightLogPPC.dteDate DESC"
                'the ""we are looking for" string
                searchfor = "TakeOff Event " & textOperator & " " & SearchTxt
                BuildSQL = ct

            Case "InFlight Event"
                Dim myInFlightEvent As New DataClasses.EventInfo
                myInFlightEvent = frmSearch.cboFltEvent.SelectedItem     'the event
                SearchTxt = VB.UCase(myInFlightEvent.Name)
                If textOperator = "LIKE" Then SearchTxt = "%" & myInFlightEvent.Name & "%"
                ct = ct & "WHERE (((tblEventInfo.EventName)" & textOperator & """" & VB.Replace(SearchTxt, """", """""") & """)) "
                ct = ct & "ORDER BY tblFlightLogPPC.dteDate DESC"
                'the ""we are looking for" string
                searchfor = "InFlight Event " & textOperator & " " & SearchTxt
                BuildSQL = ct

            Case "Approach Event"
                Dim myApprEvent As New DataClasses.EventInfo
                myApprEvent = frmSearch.cboApproach.SelectedItem     'the event
                SearchTxt = VB.UCase(myApprEvent.Name)
                If textOperator = "LIKE" Then SearchTxt = "%" & myApprEvent.Name & "%"
                ct = ct & "WHERE (((tblEventInfo.EventName)" & textOperator & """" & VB.Replace(SearchTxt, """", """""") & """)) "
                ct = ct & "ORDER BY tblFlightLogPPC.dteDate DESC"
                'the ""we are looking for" string
                searchfor = "Approach Event " & textOperator & " " & SearchTxt
                BuildSQL = ct

            Case "Landing Event"
                Dim myLandEvent As New DataClasses.EventInfo
                myLandEvent = frmSearch.cboLand.SelectedItem     'the event
                SearchTxt = VB.UCase(myLandEvent.Name)
                If textOperator = "LIKE" Then SearchTxt = "%" & myLandEvent.Name & "%"
                ct = ct & "WHERE (((tblEventInfo.EventName)" & textOperator & """" & VB.Replace(SearchTxt, """", """""") & """)) "
                ct = ct & "ORDER BY tblFlightLogPPC.dteDate DESC"
                'the ""we are looking for" string
                searchfor = "Landing Event " & textOperator & " " & SearchTxt
                BuildSQL = ct


        End Select

    End Function

    ''' <summary>
    ''' Scans the rows of tblFlightLogPPC in table order and returns the index of the first row
    ''' whose EventID equals myRec. The function has no declared type, so it returns Object. When
    ''' nothing matches it beeps and returns Nothing.
    ''' </summary>
    Public Function FindOrdinal(ByRef dtFltRec As dsNORTENEX, ByVal myRec As Integer)

        Dim dvCurrent As New DataView(dtFltRec.Tables("tblFlightLogPPC"), "", "", DataViewRowState.CurrentRows)

        Dim i As Integer
        ' The loop walks dvCurrent.Table.Rows, the underlying table, so the index is a position in
        ' the table and not in the view's filtered or sorted order.
        For i = 0 To dvCurrent.Table.Rows.Count - 1
            If myRec = dvCurrent.Table.Rows(i).Item("EventID") Then
                FindOrdinal = i
                Exit Function
            End If
        Next
        Beep()
    End Function

    ''' <summary>
    ''' Selects which lookup table ShowUnused inspects.
    ''' </summary>
    Public Enum UnUsed
        Aircraft = 1
        Airports = 2
        Events = 3
    End Enum

    ''' <summary>
    ''' Fills lb with lookup entries that no flight or event references. Items are appended, and the
    ''' list is not cleared here.
    ''' </summary>
    Public Sub ShowUnused(ByVal u As UnUsed, ByRef lb As System.Windows.Forms.CheckedListBox)
        Dim dt1 As DataTable
        Dim dt2 As DataTable
        Dim nRows1 As Integer
        Dim nRows2 As Integer
        Dim SQL1 As String
        Dim SQL2 As String

        Select Case u
            ' A LEFT JOIN with a Null right side keeps only aircraft types that no flight uses as
            ' intType.
            Case UnUsed.Aircraft
                SQL1 = "SELECT tblAcftType.AcftTypeID, tblAcftType.AcftTypeName " & _
                    "FROM tblAcftType LEFT JOIN tblFlightLogPPC ON tblAcftType.AcftTypeID = tblFlightLogPPC.intType " & _
                    "WHERE (((tblFlightLogPPC.intType) Is Null))"
            ' Airports take two queries: those never used as a departure (SQL1) and those never
            ' used as an arrival (SQL2).
            Case UnUsed.Airports
                SQL1 = "SELECT tblICAO.ICAOID, tblICAO.ICAO " & _
                    "FROM tblICAO LEFT JOIN tblFlightLogPPC ON tblICAO.ICAOID = tblFlightLogPPC.intFrom " & _
                    "WHERE (((tblFlightLogPPC.intFrom) Is Null))"
                SQL2 = "SELECT tblICAO.ICAOID, tblICAO.ICAO " & _
                    "FROM tblICAO LEFT JOIN tblFlightLogPPC ON tblICAO.ICAOID = tblFlightLogPPC.intTo " & _
                    "WHERE (((tblFlightLogPPC.intTo) Is Null))"
            Case UnUsed.Events
                ' The RIGHT JOIN keeps every event definition, and the Null test leaves those with
                ' no tblEventAcc record.
                SQL1 = "SELECT tblEventInfo.EventInfoID, tblEventInfo.EventName, tblEventInfo.EventType " & _
                    "FROM tblEventAcc RIGHT JOIN tblEventInfo ON tblEventAcc.EventInfoID = tblEventInfo.EventInfoID " & _
                    "WHERE (((tblEventAcc.EventInfoID) Is Null))"
        End Select

        DataFunctions.ExecSQL(SQL1, nRows1, dt1)

        If u = UnUsed.Airports Then DataFunctions.ExecSQL(SQL2, nRows2, dt2)

        ' An empty first result means there is nothing to list, so the routine beeps and leaves
        ' without touching lb. For airports, an empty second result does the same.
        If nRows1 < 1 Then Beep() : Exit Sub
        If u = UnUsed.Airports AndAlso nRows2 < 1 Then Beep() : Exit Sub
        Dim ICAOs() As DataClasses.ICAOdata
        Dim nICAOcnt As Integer = 0
        Dim dr, dr1 As DataRow

        For Each dr In dt1.Rows
            Select Case u
                Case UnUsed.Aircraft
                    Dim anAc As New DataClasses.AcftType
                    anAc.id = dr.Item(0)
                    anAc.Name = dr.Item(1)
                    lb.Items.Add(anAc)
                Case UnUsed.Airports
                    ' This nested loop intersects the two airport results by ID, so only airports
                    ' unused at both ends are kept. An airport used only as a destination appears
                    ' in SQL1 but not SQL2, so it is skipped.
                    For Each dr1 In dt2.Rows
                        If dr1.Item(0) = dr.Item(0) Then
                            ' The array grows by one element per match, and ReDim Preserve keeps
                            ' the earlier entries.
                            ReDim Preserve ICAOs(nICAOcnt)
                            Dim anICAO As New DataClasses.ICAOdata
                            anICAO.id = dr1.Item(0)
                            anICAO.Name = dr1.Item(1)
                            ICAOs(nICAOcnt) = anICAO
                            nICAOcnt += 1
                        End If
                    Next
                Case UnUsed.Events
                    Dim anEvent As New DataClasses.EventInfo
                    anEvent.id = dr.Item(0)
                    anEvent.Name = dr.Item(1)
                    anEvent.EventType = dr.Item(2)
                    ' These four event names are left out even when unused, per the note below.
                    If dr.Item(1) = "Visual" _
                    Or dr.Item(1) = "TakeOff" _
                    Or dr.Item(1) = "G/A" _
                    Or dr.Item(1) = "Landing" Then
                        'do not allow these in the list because they can be used in only 1 spot
                    Else
                        lb.Items.Add(anEvent)
                    End If
            End Select

        Next

        ' ICAOs stays Nothing when no airport passed the intersection, and this test skips the add
        ' loop in that case.
        If u = UnUsed.Airports AndAlso Not ICAOs Is Nothing Then
            For Each anICAO As DataClasses.ICAOdata In ICAOs
                lb.Items.Add(anICAO)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Inserts ac as a new tblAcftType record and then adds a matching row to the dataset and the
    ''' combo lists. It returns False on a duplicate name or an insert error. Because ac is ByRef,
    ''' the caller's object receives the new id.
    ''' </summary>
    Public Function AddNewAcftInfo(ByRef ac As DataClasses.AcftType) As Boolean

        Dim SQL As String
        Dim n As Integer, nNewId As Integer
        Dim ds As New DataSet
        Dim dr As DataRow

        Try
            'first get a new ID
            SQL = "SELECT Max(tblAcftType.AcftTypeID) AS MaxOfAcftID FROM tblAcftType"
            DataFunctions.ExecSQL(SQL, n, ds)

            If n Then
                ' The new ID is the highest existing ID plus one. For example, a maximum of 7
                ' gives 8. When the table is empty, Max returns Null, which is treated as 0, so
                ' the first ID is 1.
                nNewId = (IIf(IsDBNull(ds.Tables(0).Rows(0).Item(0)), 0, ds.Tables(0).Rows(0).Item(0))) + 1
            Else
                nNewId = 1
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "New Index for tblAcftType Error")
        End Try

        ' Names are compared after trimming and upper-casing both sides. For example, " c172" and
        ' "C172" count as the same.
        Try  'make sure new name is not a duplicate... not case sensitive
            SQL = "SELECT tblAcftType.AcftTypeName FROM tblAcftType"
            DataFunctions.ExecSQL(SQL, n, ds)
            For Each dr In ds.Tables(0).Rows
                If VB.Trim(VB.UCase(ac.Name)) = VB.Trim(VB.UCase(dr.Item(0))) Then
                    MsgBox("That aircraft name exists.  Choose a different short name.", MsgBoxStyle.Critical, "Duplicate Aircraft Name Error")
                    Return False
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Find Duplicate Aircraft Name Error")
            Return False
        End Try

        Try  'if we make it to here, add it... assumes that retractable, heavy, mil and hiperf do not apply yet
            ac.id = nNewId
            ' Boolean properties are concatenated as their string form. Text fields have embedded
            ' quotes doubled, and SeatConfig goes in as an integer.
            SQL = "INSERT INTO tblAcftType(AcftTypeID, AcftTypeName, booHeavy, booMultiEngine, booTurbine, " & _
                "booHighPerformance, booTurboProp, booRetractable, booMilitary, booFighter, txtLongAcftName, " & _
                "txtActMaker, intSeatConfig) VALUES(" & _
                nNewId & ", """ & VB.Replace(ac.Name, """", """""") & """, " & _
                ac.Heavy & ", " & _
                ac.bMultiEngine & ", " & _
                ac.bTurbine & ", " & _
                ac.HiPerf & ", " & _
                ac.bTurboProp & ", " & _
                ac.Retractable & ", " & _
                ac.Military & ", " & _
                ac.FighterTrainer & ", " & _
                """" & VB.Replace(ac.LongName, """", """""") & """, " & _
                """" & VB.Replace(ac.Maker, """", """""") & """, " & _
                CInt(ac.SeatConfig) & ")"
            ' The dataset row is added only after this INSERT, so a failed INSERT leaves the
            ' dataset unchanged.
            DataFunctions.ExecSQL(SQL, n)

            'make sure the dataset reflects the new info
            Dim newtypeRow As DataRow
            ' Columns are set by position, so these indexes must follow the tblAcftType column
            ' order in dsNORTENEX.
            newtypeRow = frmMain.objdsNORTENEX.Tables("tblAcftType").NewRow
            newtypeRow.Item(0) = nNewId
            newtypeRow.Item(1) = ac.Name
            newtypeRow.Item(2) = ac.Heavy
            newtypeRow.Item(3) = ac.bMultiEngine
            newtypeRow.Item(4) = ac.bTurbine
            newtypeRow.Item(5) = ac.HiPerf
            newtypeRow.Item(6) = ac.bTurboProp
            newtypeRow.Item(7) = ac.Retractable
            newtypeRow.Item(8) = ac.Military
            newtypeRow.Item(9) = ac.FighterTrainer
            newtypeRow.Item(10) = ac.LongName
            newtypeRow.Item(11) = ac.SeatConfig

            ' The untyped row from NewRow is cast to the typed row class that AddtblAcftTypeRow
            ' expects.
            frmMain.objdsNORTENEX.tblAcftType.AddtblAcftTypeRow(CType(newtypeRow, dsNORTENEX.tblAcftTypeRow))

            frmMain.cboSeat.Refresh()
            'also update the utility form if it is showing
            If Not frmUtil Is Nothing Then frmUtil.cboType.Items.Add(ac)

        Catch ex As Exception
            MessageBox.Show(ex.Message, ac.Name & " tblAcftType AddNew Error")
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Writes every editable field of ac to the tblAcftType record whose ID is ac.id, then copies
    ''' the same values into the dataset row.
    ''' </summary>
    Public Function SaveMyAcftInfo(ByVal ac As DataClasses.AcftType) As Boolean
        Dim SQL As String
        Dim n As Integer
        Dim ds As New DataSet


        Try
            'first the db
            SQL = "UPDATE tblAcftType " & _
            "SET tblAcftType.AcftTypeName = " & """" & VB.Replace(ac.Name, """", """""") & """" & ", " & _
            "tblAcftType.booHeavy = " & ac.Heavy & "" & _
            ", tblAcftType.booMultiEngine = " & ac.bMultiEngine & "" & _
            ", tblAcftType.booTurbine = " & ac.bTurbine & "" & _
            ", tblAcftType.booHighPerformance = " & ac.HiPerf & "" & _
            ", tblAcftType.booTurboProp = " & ac.bTurboProp & "" & _
            ", tblAcftType.booRetractable = " & ac.Retractable & "" & _
            ", tblAcftType.booMilitary = " & ac.Military & "" & _
            ", tblAcftType.booFighter = " & ac.FighterTrainer & "" & _
            ", tblAcftType.txtLongAcftName = " & """" & VB.Replace(ac.LongName, """", """""") & """" & _
            ", tblAcftType.txtActMaker = " & """" & VB.Replace(ac.Maker, """", """""") & """" & _
            ", tblAcftType.intSeatConfig = " & CInt(ac.SeatConfig) & _
            " WHERE (((tblAcftType.AcftTypeID)=" & ac.id & "));"
            ' A database error here is shown but does not end the function. The dataset update
            ' below still runs, and the function can still return True.
            DataFunctions.ExecSQL(SQL, n)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "UpdateAircraft Error")
        End Try


        Try
            'next the dataset
            Dim drAircraft As DataRow

            'make sure the dataset reflects the new info
            drAircraft = frmMain.objdsNORTENEX.Tables("tblAcftType").Rows.Find(ac.id)
            drAircraft.Item(1) = ac.Name
            drAircraft.Item(2) = ac.Heavy
            drAircraft.Item(3) = ac.bMultiEngine
            drAircraft.Item(4) = ac.bTurbine
            drAircraft.Item(5) = ac.HiPerf
            drAircraft.Item(6) = ac.bTurboProp
            drAircraft.Item(7) = ac.Retractable
            drAircraft.Item(8) = ac.Military
            drAircraft.Item(9) = ac.FighterTrainer
            drAircraft.Item(10) = ac.LongName
            drAircraft.Item(11) = ac.SeatConfig

            ' The search form's type list is reloaded so a renamed type shows its new name. The
            ' previous selection is restored by position, not by id.
            Dim nIndx As Integer
            If Not frmSearch Is Nothing Then
                nIndx = frmSearch.cboType.SelectedIndex
                LoadAcftComboListBox(frmSearch.cboType, False)
                frmSearch.cboType.SelectedIndex = nIndx
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, ac.Name & " tblAcftType Error")
            Return False
        End Try
        Return True


    End Function

End Module
