' Keeps the main window's event list and saves a flight's records to the database. AddToEventList
' and RemoveFromEventList keep EventLog, with one column per list item, in step with ListView1.
' SaveEventsAcc later writes those columns to tblEventAcc by updating, adding or deleting rows.
' UpdateComboList adds a newly typed event name to tblEventInfo and to the matching table of
' frmMain's dataset. The flight log, OPR and auxiliary-time savers read frmMain's controls and go
' through SaveRow and ExecParams, which bind values to ? marks; the older helpers build SQL text
' for ExecSQL. The Make functions turn database values, DBNull included, into plain types.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Windows.Forms
Partial Module NORTENEXFunctions
    Public dsCrewDay As DataSet
    Public AuxLog(13) As Short
    ''' <summary>
    ''' Row 0 is the count, row 1 the day flag (CShort(True) is -1 for day, 0 for night), row 2 the
    ''' seat code 0 to 4, and row 3 the EventInfoID. Column i mirrors ListView1 item i. Events run
    ''' along the second dimension because ReDim Preserve can only resize the last one.
    ''' </summary>
    Public EventLog(,) As Short
    Public TimeBase As Short

    Public Sub Main()

    End Sub

    ''' <summary>
    ''' cbo.Name picks the event type and which typed table gets the new row. A blank name returns
    ''' False. A name already in cbo's own list returns True with an empty message. A name found in
    ''' one of the other three lists also returns True, but with strErrorMsg holding the conflict
    ''' text, so callers must check strErrorMsg as well as the result.
    ''' </summary>
    Public Function UpdateComboList(ByRef cbo As ComboBox, ByRef strErrorMsg As String) As Boolean
        'See if an existing entry was selected or if a new item was entered.
        'If new item entered, create a new entry in the appropriate table

        Dim strEventName As String
        Dim dr As DataRow
        Dim nEventType As Integer
        Dim strEventType As String
        Dim answer As MsgBoxResult
        Dim intNewEventInfoID As Integer
        Dim dsMax As DataSet
        Dim strSQLString As String
        Dim intNumRecsReturned As Integer

        strEventName = cbo.Text.Trim
        If strEventName.Length = 0 Then
            strErrorMsg = "Event names can't be blank."
            Return False
        End If
        Select Case cbo.Name
            Case "cboTakeOff"
                strEventType = "TakeOff"
                nEventType = DataClasses.EventInfo.EvntType.TakeOff
                ' The row is only created here. It is filled and added to its table after the
                ' database insert succeeds.
                dr = frmMain.objdsNORTENEX.tblEventInfoTakeOff.NewRow()
                If frmMain.cboTakeOff.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = ""
                    Return True
                ElseIf frmMain.cboInflight.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already an InFlight Event, please choose another name."
                    Return True
                ElseIf frmMain.cboApproach.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already an Approach Event, please choose another name."
                    Return True
                ElseIf frmMain.cboLand.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already a Landing Event, please choose another name."
                    Return True
                End If
            Case "cboInflight"
                strEventType = "InFlight"
                nEventType = DataClasses.EventInfo.EvntType.InFlight
                dr = frmMain.objdsNORTENEX.tblEventInfoInFlight.NewRow()
                If frmMain.cboTakeOff.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already a TakeOff Event, please choose another name."
                    Return True
                ElseIf frmMain.cboInflight.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = ""
                    Return True
                ElseIf frmMain.cboApproach.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already an Approach Event, please choose another name."
                    Return True
                ElseIf frmMain.cboLand.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already a Landing Event, please choose another name."
                    Return True
                End If
            Case "cboApproach"
                strEventType = "Approach"
                nEventType = DataClasses.EventInfo.EvntType.Approach
                dr = frmMain.objdsNORTENEX.tblEventInfoApproach.NewRow()
                If frmMain.cboTakeOff.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already a TakeOff Event, please choose another name."
                    Return True
                ElseIf frmMain.cboInflight.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already an InFlight Event, please choose another name."
                    Return True
                ElseIf frmMain.cboApproach.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = ""
                    Return True
                ElseIf frmMain.cboLand.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already a Landing Event, please choose another name."
                    Return True
                End If
            Case "cboLand"
                strEventType = "Landing"
                nEventType = DataClasses.EventInfo.EvntType.Landing
                dr = frmMain.objdsNORTENEX.tblEventInfoLand.NewRow()
                If frmMain.cboTakeOff.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already a TakeOff Event, please choose another name."
                    Return True
                ElseIf frmMain.cboInflight.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already an InFlight Event, please choose another name."
                    Return True
                ElseIf frmMain.cboApproach.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = "That Event is already an Approach Event, please choose another name."
                    Return True
                ElseIf frmMain.cboLand.FindStringExact(strEventName) <> -1 Then
                    strErrorMsg = ""
                    Return True
                End If
        End Select
        ' Only an unknown name reaches this point. Answering No returns False with a message;
        ' answering Yes inserts the name.
        answer = MsgBox("Add " & cbo.Text.Trim & " as a new " & strEventType & " event?", MsgBoxStyle.YesNo, "New Event?")
        If answer = MsgBoxResult.Yes Then
            dsMax = New DataSet
            Try
                strSQLString = "SELECT Max(tblEventInfo.EventInfoID) AS MaxOfEventInfoID FROM tblEventInfo"
                ExecSQL(strSQLString, intNumRecsReturned, dsMax)
                ' MakeInt turns the Null that Max gives on an empty table into 0. The first ID is
                ' then 1, and an existing maximum of 41 gives 42.
                If intNumRecsReturned <> 0 Then
                    intNewEventInfoID = MakeInt(dsMax.Tables(0).Rows(0).Item(0)) + 1
                Else
                    intNewEventInfoID = 1
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "New Index for tblEventInfo Error")
            Finally
                dsMax = Nothing
            End Try
            Try
                ' Doubling each double quote keeps it inside the quoted literal, so a name like
                ' 12" Tank is sent as "12"" Tank".
                strSQLString = "INSERT INTO tblEventInfo(EventInfoID, EventName, EventType) VALUES(" & intNewEventInfoID & ", " & ControlChars.Quote & strEventName.Replace(ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote & ", " & nEventType & ")"
                ExecSQL(strSQLString, intNumRecsReturned)
                dr.Item("EventInfoID") = intNewEventInfoID
                dr.Item("EventName") = strEventName
                dr.Item("LongName") = DBNull.Value
                dr.Item("EventType") = nEventType

                ' The typed Add…Row methods take their own row class, so the generic DataRow from
                ' NewRow is cast back to the class of the table it came from.
                Select Case cbo.Name
                    Case "cboTakeOff"
                        frmMain.objdsNORTENEX.tblEventInfoTakeOff.AddtblEventInfoTakeOffRow(CType(dr, dsNORTENEX.tblEventInfoTakeOffRow))
                    Case "cboInflight"
                        frmMain.objdsNORTENEX.tblEventInfoInFlight.AddtblEventInfoInFlightRow(CType(dr, dsNORTENEX.tblEventInfoInFlightRow))
                    Case "cboApproach"
                        frmMain.objdsNORTENEX.tblEventInfoApproach.AddtblEventInfoApproachRow(CType(dr, dsNORTENEX.tblEventInfoApproachRow))
                    Case "cboLand"
                        frmMain.objdsNORTENEX.tblEventInfoLand.AddtblEventInfoLandRow(CType(dr, dsNORTENEX.tblEventInfoLandRow))
                End Select
                cbo.Text = strEventName
            Catch ex As Exception
                MessageBox.Show(ex.Message, "New Index for tblEventInfo Error")
            End Try
        Else
            strErrorMsg = "Please choose a valid " & strEventType & "event."
            Return False
        End If
        ' After Yes, the result is True even when either query failed; such failures are only
        ' shown in a message box.
        Return True
    End Function
    ''' <summary>
    ''' Adds NumAccomp to the entry with the same seat, event and day/night, or appends a new entry.
    ''' The count is shown as the item's text and "Day LftSeat Name"-style text as its subitem. For
    ''' example, seat 1 at night with name X reads "Night RtSeat X".
    ''' </summary>
    Public Sub AddToEventList(ByVal NumAccomp As Integer, Optional ByVal bDayNt As Boolean = True, Optional ByVal intSeat As Integer = 0, Optional ByVal intEventInfoID As Integer = 0, Optional ByVal strName As String = "Dummy", Optional ByVal bUpdateTbl As Boolean = True)
        Dim lstItem As ListViewItem
        Dim x As Object
        Dim ListHasItem As Boolean
        ListHasItem = False
        Dim k As Integer = frmMain.ListView1.Items.Count
        ' This grows EventLog to one column more than the list holds, and the new last column is
        ' all zero. When a match is found that column stays unused, which is harmless because
        ' SaveEventsAcc only reads as many columns as ListView1 has items.
        ReDim Preserve EventLog(3, k)
        For x = 0 To k
            If IsDBNull(EventLog(2, x)) Then
                Exit For
            End If
            ' CShort(bDayNt) turns True into -1 and False into 0, matching what row 1 stores.
            If EventLog(2, x) = intSeat And EventLog(3, x) = intEventInfoID And EventLog(1, x) = CShort(bDayNt) Then
                ListHasItem = True
                Exit For
            End If
        Next x
        If ListHasItem Then
            EventLog(0, x) = EventLog(0, x) + NumAccomp
            frmMain.ListView1.Items.Item(x).Text = CStr(EventLog(0, x))
        Else
            Dim strSeat As Object
            Dim strText As Object
            Select Case intSeat
                Case 0 : strSeat = " LftSeat"
                Case 1 : strSeat = " RtSeat"
                Case 2 : strSeat = " FntSeat"
                Case 3 : strSeat = " BkSeat"
                Case 4 : strSeat = " SglSeat"
            End Select

            ' Column k is the fresh one that ReDim added, so the new entry's index equals its new
            ' ListView1 index.
            EventLog(0, k) = NumAccomp
            EventLog(1, k) = CShort(bDayNt)
            EventLog(2, k) = intSeat
            EventLog(3, k) = intEventInfoID
            If bDayNt Then
                strText = "Day" & strSeat & " " & strName
            Else
                strText = "Night" & strSeat & " " & strName
            End If

            lstItem = New ListViewItem(CStr(NumAccomp))
            lstItem.SubItems.Add(CStr(strText))
            lstItem = frmMain.ListView1.Items.Add(lstItem)
        End If
    End Sub
    ''' <summary>
    ''' Needs a selected item, because SelectedIndices(0) throws when nothing is selected. It takes
    ''' one from the count; at zero it removes both the EventLog column and the list item, which
    ''' keeps their indexes aligned.
    ''' </summary>
    Public Sub RemoveFromEventList()
        Dim intIndex As Integer

        intIndex = frmMain.ListView1.SelectedIndices(0)
        EventLog(0, intIndex) = EventLog(0, intIndex) - 1 'decrement #
        If EventLog(0, intIndex) = 0 Then
            RebuildEventLog()
            frmMain.ListView1.SelectedItems(0).Remove()
        Else
            frmMain.ListView1.Items.Item(intIndex).Text = CStr(EventLog(0, intIndex))
            frmMain.ListView1.Select()
        End If

    End Sub
    ''' <summary>
    ''' Removes the first column whose count is 0 by moving every later column one place left, then
    ''' drops the last column. Only one column reaches zero per removal, and it lies before any
    ''' spare trailing zero column, so that one is the column taken out.
    ''' </summary>
    Public Sub RebuildEventLog()
        Dim x As Object
        Dim y As Object
        Dim z As Object
        For x = 0 To UBound(EventLog, 2)
            If EventLog(0, x) = 0 Then
                For y = x + 1 To UBound(EventLog, 2)
                    For z = 0 To 3
                        EventLog(z, y - 1) = EventLog(z, y)
                    Next z
                Next y
                ReDim Preserve EventLog(3, UBound(EventLog, 2) - 1)
                Exit For
            End If
        Next x
    End Sub
    ''' <summary>
    ''' Makes tblEventAcc hold exactly one row per list item for this LogEventID. Stored rows are
    ''' paired with list items by position, in the order the query returns them. For example, with 3
    ''' stored rows and 5 items, rows 0 to 2 are rewritten and items 3 and 4 are inserted. With 5
    ''' rows and 3 items, rows 0 to 2 are rewritten and rows 3 and 4 are deleted by EvenAccID.
    ''' </summary>
    Public Function SaveEventsAcc(ByVal intEventID As Integer) As Boolean
        Dim intNumAccomp As Integer
        Dim nResult As Short
        Dim X As Integer
        Dim dsSave As New DataSet
        Dim intNumRedcsReturned As Integer
        Dim bRetVal As Boolean = False
        Const NOCHANGE As Short = 1
        Const NEWITEM As Short = 2
        Const REMITEM As Short = 3
        Const DELLOG As Short = 4

        intNumAccomp = frmMain.ListView1.Items.Count
        If intNumAccomp = 0 Then
            ' need to delete existing log items with this ID if they exist
            DeleteEventAccForEvntID(True, intEventID)
            bRetVal = True
        Else
            ' See if events for this log exist
            Dim strSQLString As String = "SELECT EvenAccID FROM tblEventAcc WHERE (LogEventID = " & intEventID & ")"
            ExecSQL(strSQLString, intNumRedcsReturned, dsSave)
            If intNumRedcsReturned = 0 Then
                'need to create a new log item for this ID
                nResult = DELLOG
                intNumRedcsReturned = 0
            Else
                ' The stored row count minus the item count: a positive value means surplus rows,
                ' zero means equal counts, and a negative value means items without rows.
                nResult = intNumRedcsReturned - intNumAccomp
                If nResult > 0 Then
                    nResult = REMITEM
                ElseIf nResult = 0 Then
                    'no change to Table
                    nResult = NOCHANGE
                Else
                    'new item for Event Log
                    nResult = NEWITEM
                End If
            End If
            Select Case nResult
                Case NOCHANGE
                    'no change in number of items, update all items
                    For X = 0 To intNumAccomp - 1
                        UpdateEventAccForEvntID(intEventID, X, dsSave.Tables(0).Rows(X).Item(0))
                    Next
                Case NEWITEM 'need to update existing and add new one(s)
                    For X = 0 To intNumRedcsReturned - 1
                        UpdateEventAccForEvntID(intEventID, X, dsSave.Tables(0).Rows(X).Item(0))
                    Next X
                    ' After a For loop ends, X is one past its upper bound, so this continues at
                    ' the first item that has no stored row.
                    For X = X To intNumAccomp - 1
                        AddNewEventAccForEvntID(intEventID, X)
                    Next X
                Case REMITEM    'need to update existing and remove excess
                    For X = 0 To intNumAccomp - 1
                        UpdateEventAccForEvntID(intEventID, X, dsSave.Tables(0).Rows(X).Item(0))
                    Next X
                    ' X starts at intNumAccomp here, the first stored row beyond the list.
                    For X = X To intNumRedcsReturned - 1
                        DeleteEventAccForEvntID(False, intEventID, X, dsSave.Tables(0).Rows(X).Item(0))
                    Next X
                Case DELLOG    'existing LogEvent Not in Table, create new one for each
                    For X = 0 To intNumAccomp - 1
                        AddNewEventAccForEvntID(intEventID, X)
                    Next X
            End Select
            dsSave = Nothing
            bRetVal = True
        End If
        Return bRetVal
    End Function
    ''' <summary>
    ''' The time columns of tblAuxFLightTime, in the order of frmMain.AuxBoxes.
    ''' </summary>
    Public ReadOnly AuxColumns() As String = {"dblXCountry", "dblSolo", "dblDualReceived", "dblSimIFR", "dblFormation", _
        "dblSimular", "dblCustom01", "dblCustom02", "dblPrimaryTime", "dblSecondaryTime", "dblIPTime", "dblEvaluatorTime", "dblOtherTime"}
    ''' <summary>
    ''' The tblFlightLogPPC columns that the main window edits, in the order FlightLogValues gives them.
    ''' </summary>
    Private ReadOnly FlightLogColumns() As String = {"dteDate", "intFrom", "intTo", "strTail", "intType", "dteOut", "dteOff", _
        "dteOn", "dteIn", "Block", "Flight", "Night", "IFR", "booCommander", "booSIC", "booDeadhead", "memCrew", "Notes", "txtFlightNumber"}

    ''' <summary>
    ''' vals follows FlightLogColumns by position. The dataset row is looked up with Rows.Find,
    ''' which works through the table's primary key; when no row is found, only the database is
    ''' written. RecType is not read.
    ''' </summary>
    Public Function SaveFlightLog(ByVal intEventID As Integer, ByVal RecType As recType) As Boolean
        Dim vals() As Object = FlightLogValues()
        SaveRow("tblFlightLogPPC", "EventID", intEventID, "EventID", FlightLogColumns, vals)
        ' The window's own copy of the row follows, so moving back to it shows what was saved.
        Dim dr As DataRow = frmMain.objdsNORTENEX.tblFlightLogPPC.Rows.Find(intEventID)
        If Not dr Is Nothing Then
            For X As Integer = 0 To FlightLogColumns.Length - 1
                dr(FlightLogColumns(X)) = vals(X)
            Next
        End If
        Return True
    End Function
    Public Function SaveOPR(ByVal intEventID As Integer) As Boolean
        ' This comes first so that nPax.Value holds the count the user typed before it is saved.
        TakeTypedCount(frmMain.nPax)
        ' Val reads the leading number of the cargo text and gives 0 when there is none; CInt then
        ' rounds half to even, so "12.5kg" saves 12.
        SaveRow("tblOPRData", "EventID", intEventID, "OPRInfoID", New String() {"dblPAX", "dblCargo"}, _
            New Object() {CInt(frmMain.nPax.Value), CInt(Val(frmMain.txtCargo.Text))})
        Return True
    End Function
    ''' <summary>
    ''' Makes the box's Value the count its text shows. Mono's NumericUpDown can show a typed count
    ''' and keep the old Value, when the typing follows a refresh that left its text unchanged.
    ''' </summary>
    Public Sub TakeTypedCount(ByVal box As NumericUpDown)
        ' The method is looked up on UpDownBase, but Invoke dispatches virtually, so
        ' NumericUpDown's own override runs. GetMethod gives Nothing when the running Windows
        ' Forms has no such non-public instance method, and Invoke then throws.
        GetType(UpDownBase).GetMethod("ValidateEditText", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, Nothing)
    End Sub
    Public Function SaveAux(ByVal intEventID As Integer) As Boolean
        ' SaveRow pairs columns and values by position, so AuxBoxes must return as many boxes as
        ' AuxColumns has names (13), in the same order.
        Dim boxes() As TextBoxTime.TextBoxTime = frmMain.AuxBoxes()
        Dim vals(boxes.Length - 1) As Object
        For X As Integer = 0 To boxes.Length - 1
            vals(X) = MinutesOrNull(boxes(X).ValueMinutes)
        Next
        SaveRow("tblAuxFLightTime", "EventID", intEventID, "AuxFlightTimeID", AuxColumns, vals)
        Return True
    End Function
    ''' <summary>
    ''' The shown flight's values for FlightLogColumns. An empty time box gives Null; the times of
    ''' day are put on the flight's date.
    ''' </summary>
    Private Function FlightLogValues() As Object()
        ' Every value below is placed at the index of its column in FlightLogColumns. For example,
        ' tbtBlock fills Block, TextBoxTime6 fills Night and TextBoxTime7 fills IFR.
        Dim f As frmMain = frmMain
        Dim dteDate As Date = f.DateTimePicker1.Value.Date
        Dim times() As TextBoxTime.TextBoxTime = {f.txtOut, f.txtOff, f.txtOn, f.txtIn}
        Dim dtes(3) As Object
        For X As Integer = 0 To 3
            ' A negative ValueMinutes stands for an empty box. Otherwise the minutes are added to
            ' the date at midnight, so 390 gives 06:30 on the picker's date.
            If times(X).ValueMinutes < 0 Then dtes(X) = DBNull.Value Else dtes(X) = dteDate.AddMinutes(times(X).ValueMinutes)
        Next
        Dim flight As Object = DBNull.Value
        ' Flight is filled only when both Off and On hold a time; otherwise it stays Null.
        If f.txtOff.ValueMinutes >= 0 And f.txtOn.ValueMinutes >= 0 Then flight = OffToOnMinutes(dtes(1), dtes(2))
        ' cboCommand index 1, 2 or 3 sets exactly one of booCommander, booSIC and booDeadhead;
        ' index 0 or no selection leaves all three False.
        Return New Object() {dteDate, ComboValue(f.cboFrom), ComboValue(f.cboTo), Trim(f.cboTail.Text), ComboValue(f.cboType), _
            dtes(0), dtes(1), dtes(2), dtes(3), MinutesOrNull(f.tbtBlock.ValueMinutes), flight, _
            MinutesOrNull(f.TextBoxTime6.ValueMinutes), MinutesOrNull(f.TextBoxTime7.ValueMinutes), _
            f.cboCommand.SelectedIndex = 1, f.cboCommand.SelectedIndex = 2, f.cboCommand.SelectedIndex = 3, _
            f.txtCrew.Text, f.txtNotes.Text, f.txtFlightNumber.Text}
    End Function
    ''' <summary>
    ''' Negative minutes mark an empty time and become Null; zero is kept as 0.
    ''' </summary>
    Public Function MinutesOrNull(ByVal intMinutes As Integer) As Object
        If intMinutes < 0 Then Return DBNull.Value
        Return intMinutes
    End Function
    ''' <summary>
    ''' Gives Null when nothing is selected or the selection has no bound value.
    ''' </summary>
    Private Function ComboValue(ByVal cbo As ComboBox) As Object
        If cbo.SelectedIndex = -1 OrElse cbo.SelectedValue Is Nothing Then Return DBNull.Value
        Return cbo.SelectedValue
    End Function
    ''' <summary>
    ''' Writes vals into cols of the row of tbl whose keyCol is keyVal; with no such row, one is
    ''' inserted, and idCol gets the next free number.
    ''' </summary>
    Private Sub SaveRow(ByVal tbl As String, ByVal keyCol As String, ByVal keyVal As Integer, ByVal idCol As String, ByVal cols() As String, ByVal vals() As Object)
        ' The arguments line up with the ? marks: one per column for SET, then keyVal for WHERE.
        ' Two columns a and b give "UPDATE t SET a = ?, b = ? WHERE k = ?".
        Dim args As New List(Of Object)(vals)
        args.Add(keyVal)
        ' An update that changed any row means the row already exists, so nothing is inserted.
        If ExecParams("UPDATE " & tbl & " SET " & String.Join(" = ?, ", cols) & " = ? WHERE " & keyCol & " = ?", args.ToArray()) > 0 Then Exit Sub
        Dim names As New List(Of String)(cols)
        names.Add(keyCol)
        ' tblFlightLogPPC passes EventID as both key and ID, so no second ID is made. For other
        ' tables the ID is Max+1, and MakeInt makes an empty table's Null max 0, giving 1.
        If idCol <> keyCol Then
            Dim intRecs As Integer
            Dim dsNew As New DataSet
            ExecSQL("SELECT Max(" & idCol & ") FROM " & tbl, intRecs, dsNew)
            names.Add(idCol)
            args.Add(MakeInt(dsNew.Tables(0).Rows(0).Item(0)) + 1)
        End If
        ' names and args were extended in the same order (key, then ID), so each ? gets its
        ' column's value. For tblOPRData this gives (dblPAX, dblCargo, EventID, OPRInfoID) with
        ' four marks.
        ExecParams("INSERT INTO " & tbl & " (" & String.Join(", ", names) & ") VALUES (" & _
            String.Join(", ", Enumerable.Repeat("?", names.Count)) & ")", args.ToArray())
    End Sub
    ''' <summary>
    ''' Runs strSQL with vals bound in order to its ? marks, and returns the rows it changed; with
    ''' dtResults given, it is filled with the rows the query returns.
    ''' </summary>
    Public Function ExecParams(ByVal strSQL As String, ByVal vals() As Object, Optional ByVal dtResults As DataTable = Nothing) As Integer
        ' Each call opens its own connection and closes it in Finally. Errors are not caught here
        ' and reach the caller.
        Dim cn As New System.Data.OleDb.OleDbConnection
        cn.ConnectionString = sConnectString
        cn.Open()
        Try
            Dim cmd As New System.Data.OleDb.OleDbCommand(strSQL, cn)
            For Each v As Object In vals
                ' OleDb binds parameters by position, so the generated names are only labels and
                ' the order of vals must match the order of the ? marks.
                cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("p" & cmd.Parameters.Count, v))
            Next
            If dtResults Is Nothing Then Return cmd.ExecuteNonQuery()
            Dim da As New System.Data.OleDb.OleDbDataAdapter
            da.SelectCommand = cmd
            Return da.Fill(dtResults)
        Finally
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' DeleteAll removes every row of intEventID; otherwise only the single row whose EvenAccID is
    ''' intEventAcc is removed. Errors only show a message box, and the result is True in every
    ''' case.
    ''' </summary>
    Public Function DeleteEventAccForEvntID(ByVal DeleteAll As Boolean, Optional ByVal intEventID As Integer = 0, Optional ByVal X As Integer = 0, Optional ByVal intEventAcc As Integer = 0) As Boolean
        Dim nNumRecsReturned As Integer
        Dim bRetVal As Boolean = False
        Try
            Dim strSQL As String = "DELETE FROM tblEventAcc "
            If DeleteAll Then
                strSQL &= "WHERE (LogEventID = " & intEventID & ")"
            Else
                strSQL &= "WHERE (EvenAccID = " & intEventAcc & ")"
            End If
            ExecSQL(strSQL, nNumRecsReturned)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DeleteEventAccForID Error")
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Stores EventLog column X as a new tblEventAcc row with the next EvenAccID (Max+1, or 1 on an
    ''' empty table). The day flag goes in as -1 for day and 0 for night.
    ''' </summary>
    Public Function AddNewEventAccForEvntID(ByVal LogEventID As Integer, ByVal X As Integer) As Boolean
        Dim nNumRecsReturned As Integer
        Dim dsNew As New DataSet
        Dim intNewEvenAccID As Integer
        Dim strSQL As String
        Try
            strSQL = "SELECT Max(tblEventAcc.EvenAccID) AS MaxOfEvenAccID FROM tblEventAcc"
            ExecSQL(strSQL, nNumRecsReturned, dsNew)
            If nNumRecsReturned <> 0 Then
                intNewEvenAccID = MakeInt(dsNew.Tables(0).Rows(0).Item(0)) + 1
            Else
                intNewEvenAccID = 1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "New Index for tblEventAcc Error")
        Finally
            dsNew = Nothing
        End Try
        Try
            strSQL = "INSERT INTO tblEventAcc (EvenAccID, LogEventID, EventInfoID, NumAcc, DayOrNt, Seat) " & _
            "VALUES(" & intNewEvenAccID & ", " & LogEventID & ", " & CInt(EventLog(3, X)) & ", " & CInt(EventLog(0, X)) & ", " & CInt(EventLog(1, X)) & ", " & CInt(EventLog(2, X)) & ")"
            ExecSQL(strSQL, nNumRecsReturned)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "AddNewEventAccForID Error")
        End Try
    End Function
    ''' <summary>
    ''' Rewrites the stored row intEventAccID with all four fields of EventLog column X, so a
    ''' reordered list changes which event each position holds.
    ''' </summary>
    Public Function UpdateEventAccForEvntID(ByVal LogEventID As Integer, ByVal X As Integer, ByVal intEventAccID As Integer) As Boolean
        Dim nNumRecsReturned As Integer
        Dim strSQL As String
        Try
            strSQL = "UPDATE tblEventAcc SET EventInfoID = " & CInt(EventLog(3, X)) & ", NumAcc = " & CInt(EventLog(0, X)) & ", DayOrNt = " & CInt(EventLog(1, X)) & ", Seat = " & CInt(EventLog(2, X)) _
                    & " WHERE (EvenAccID = " & intEventAccID & ")"
            ExecSQL(strSQL, nNumRecsReturned)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "UpdateEventAccForID Error")
        End Try
    End Function
    ''' <summary>
    ''' Null and blank or whitespace-only strings give False. Anything else goes through CBool, so
    ''' "True" and nonzero numbers give True, "0" gives False, and text such as "abc" throws.
    ''' </summary>
    Public Function MakeBoolean(ByVal varVariant As Object) As Boolean
        If Not IsDBNull(varVariant) Then
            If varVariant.GetType().Equals(GetType(String)) Then
                If Trim(CStr(varVariant)) = "" Then
                    Return False
                End If
            End If
            Return CBool(varVariant)
        Else
            Return False
        End If

    End Function
    Public Function MakeDate(ByVal varVariant As Object) As Date
        If Not IsDBNull(varVariant) Then
            Return CDate(varVariant)
        Else
            ' A Null date gives the current moment, not a fixed value, so two reads of the same
            ' Null field return different times.
            Return Date.UtcNow  'changing from Date.Now on 16Jun06 to accomodate add of
            'Sergeant at Arms position. that position fails the Null > 7 individual column test during 
            'Save Crew & Event - as a workaround I changed the datatype of the column from Date to String
            'and am not performing the null date test.
        End If
    End Function
    Public Function MakeString(ByVal varVariant As Object) As String
        If Not IsDBNull(varVariant) Then
            Return CStr(varVariant)
        Else
            Return ""
        End If
    End Function
    Public Function MakeHHmmString(ByVal varVariant As Object) As String
        If Not IsDBNull(varVariant) Then
            ' HH is the 24-hour clock, so a time of 2:05 PM reads "14:05"; Null gives an empty
            ' string.
            Return Format(varVariant, "HH:mm")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Null gives 0. CInt rounds half to even, so 2.5 gives 2 and 3.5 gives 4, and values beyond
    ''' the Integer range throw.
    ''' </summary>
    Public Function MakeInt(ByVal varVariant As Object) As Integer
        If Not IsDBNull(varVariant) Then
            Return CInt(varVariant)
        Else
            Return 0
        End If
    End Function
    Public Function MakeInt2(ByVal varVariant As Object) As Integer
        ' Integer for use only in the crew page.
        If Not IsDBNull(varVariant) Then
            ' The comparison is late-bound under Option Strict Off; negatives and zero become 0,
            ' so -3 gives 0, and 0.4 then rounds to 0.
            If varVariant <= 0 Then
                varVariant = 0
            End If
            Return CInt(varVariant)
        Else
            Return 0
        End If
    End Function

End Module
