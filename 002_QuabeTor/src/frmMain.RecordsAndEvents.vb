' Runs the main logbook window. Its adapters load the flight log and its related tables into
' objdsNORTENEX and write edits back. DisplayCurrentRecord shows the current tblFlightLogPPC row
' in the controls, and it reads the rows linked to the row's EventID. The toolbar and the close
' path check the required fields in the same way and save the shown row through UpdateRecord; then
' they move the binding position and show the row again. Settings such as the time base, picture
' path, default aircraft and display formats come from the LocalMachine registry key that the
' preference windows write. The other windows are opened through NORTENEXFunctions.My, and this
' window refreshes when the modal ones close.
Imports System.Data.OleDb
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that its DoneWithAcftEdit event can select, in cboType, the short
    ''' name just entered in it.
    ''' </summary>
    Public WithEvents frmAcftEdit As New frmAcftType()
    ''' <summary>
    ''' The seats of the shown type, as DataClasses.AcftType.Seats lists them.
    ''' </summary>
    Private m_Seats As Collection

    ''' <summary>
    ''' Makes the shared instance on first use, and makes it again once the previous one is
    ''' disposed. m_InitializingDefInstance is True only while the constructor runs.
    ''' </summary>
    Public Shared Property DefInstance() As frmMain
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmMain()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal value As frmMain)
            m_vb6FormDefInstance = value
        End Set
    End Property

    Public Sub objdsNORTENEX_PositionChanged()
        ' Position is zero-based, so the first row shows as "1 of N". An empty table reports
        ' Position -1 and Count 0, which gives "0 of 0".
        Me.lblNavLocation.Text = (Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Position + 1).ToString & _
         " of  " & _
          Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Count.ToString
    End Sub

    Public Sub UpdateDataSet()
        ' Pushes the pending control edits into the dataset and sends only the changed rows to
        ' UpdateDataSource. It then merges them back, so that values the adapters refreshed reach
        ' the bound data.
        Dim ChangedRows As New dsNORTENEX

        ' End the current edit and write the changed rows in
        ' the table passed into ChangedRows.
        Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").EndCurrentEdit()
        ' Both bound tables must end their edit before GetChanges, or a row still being edited
        ' would be left out of ChangedRows.
        Me.BindingContext(Me.objdsNORTENEX, "tblEventAcc").EndCurrentEdit()

        ' GetChanges returns Nothing when no row changed, and that skips the database round trip.
        ChangedRows = Me.objdsNORTENEX.GetChanges()

        If Not ChangedRows Is Nothing Then
            Try
                ' Update the datasource with the changed rows.
                UpdateDataSource(ChangedRows)

                ' If the current row was updated write the new values to 
                ' the dataset.
                Me.objdsNORTENEX.Merge(ChangedRows)
                ' AcceptChanges after the merge marks every row unchanged, so the next save does
                ' not send the same edits again.
                Me.objdsNORTENEX.AcceptChanges()
            Catch exp As Exception
                ' Handle the case where UpdateDataSource
                ' throws an exception.
                Throw exp
            End Try

        End If
    End Sub

    Public Sub LoadDataSet()
        ' Fills a separate dataset first and replaces the bound one only after that succeeds, so a
        ' failed fill leaves the shown data as it was.
        Dim NewDataSet As New dsNORTENEX

        Try
            FillDataSet(NewDataSet)
        Catch exp As Exception
            Throw exp
        End Try

        Try
            ' Clear and then Merge keep the same objdsNORTENEX object, so the controls bound to it
            ' stay bound.
            Me.objdsNORTENEX.Clear()
            Me.objdsNORTENEX.Merge(NewDataSet)
        Catch exp As Exception
            Throw exp
        End Try
    End Sub

    ' Make changes to the data in the datasource.
    Public Sub UpdateDataSource(ByVal ChangedRows As dsNORTENEX)

        ' Update the datasource.
        Try
            ' Connect to the datasource and Update.
            If Not (ChangedRows Is Nothing) Then
                ' One connection serves all the adapters, and the Finally closes it whether an
                ' update fails or not.
                Me.OleDbConnection1.Open()

                ' Each adapter writes only its own table's rows out of ChangedRows. An exception
                ' from any adapter stops the calls after it, so the tables further down keep their
                ' pending changes.
                Me.adAcftType.Update(ChangedRows)
                Me.adEventAcc.Update(ChangedRows)

                Me.adCurrencyInfo.Update(ChangedRows)
                Me.adEventType.Update(ChangedRows)

                Me.adInfoTakeOff.Update(ChangedRows)
                Me.adInfoInflight.Update(ChangedRows)
                Me.adInfoApproach.Update(ChangedRows)
                Me.adInfoLand.Update(ChangedRows)

                Me.adFlightLog.Update(ChangedRows)
                Me.adICAO.Update(ChangedRows)
                Me.adICAO_1.Update(ChangedRows)
                Me.adOPR.Update(ChangedRows)


                Me.adCurrencyInfo.Update(ChangedRows)

                Me.adAuxTime.Update(ChangedRows)
            End If
        Catch exp As Exception
            Throw exp
        Finally
            Me.OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills each table of dataSet from its adapter over one open connection. Callers pass a fresh
    ''' dataset, as LoadDataSet does.
    ''' </summary>
    Public Sub FillDataSet(ByVal dataSet As dsNORTENEX)

        ' Ignore constraints while the data is in an inconsistent state.
        dataSet.EnforceConstraints = False

        Try

            ' The tables load one at a time, so a related table may arrive before the rows it
            ' refers to. Nothing is checked until the Finally turns the constraints back on.
            Me.OleDbConnection1.Open()
            ' Get the data for the primary table by Filling the adapter.
            Me.adAcftType.Fill(dataSet)

            Me.adEventAcc.Fill(dataSet)
            Me.adInfoTakeOff.Fill(dataSet)
            Me.adInfoInflight.Fill(dataSet)
            Me.adInfoApproach.Fill(dataSet)
            Me.adInfoLand.Fill(dataSet)

            Me.adEventType.Fill(dataSet)

            Me.adFlightLog.Fill(dataSet)
            Me.adICAO.Fill(dataSet)
            Me.adICAO_1.Fill(dataSet)
            Me.adOPR.Fill(dataSet)
            Me.adAuxTime.Fill(dataSet)
        Catch exp As Exception
            Throw exp
        Finally
            ' Turning the constraints back on checks every loaded row. A row that breaks a
            ' constraint makes this line throw, even after every Fill succeeded.
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Runs the checks a saved flight needs, in this order: destination, departure, type, known
    ''' type, tail. The first check that fails marks its control and ends the handler. UpdateRecord
    ''' runs only when all of them pass.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim strErrorMsg As String

        Try
            If Not NORTENEXFunctions.ValidICAO(cboTo, strErrorMsg) Then
                ErrorProvider1.SetError(Me.cboTo, "Destination Required")
                Exit Sub
            End If

            If Not NORTENEXFunctions.ValidICAO(cboFrom, strErrorMsg) Then
                ErrorProvider1.SetError(Me.cboFrom, "Departure Location Required")
                Exit Sub
            End If

            If Trim(cboType.Text) = "" Then
                ErrorProvider1.SetError(Me.cboType, "Aircraft Type Required")
                Exit Sub
            End If
            ' A type name that is not in the list stops the save. Moving the focus to cboTail
            ' raises cboType_Validating when cboType had the focus, and that offers the name to
            ' frmAcftEdit.
            If (cboType.FindStringExact(cboType.Text) = ListBox.NoMatches) Then
                cboTail.Focus()
                Exit Sub
            End If


            If Trim(cboTail.Text) = "" Then
                ErrorProvider1.SetError(Me.cboTail, "Aircraft Tail Number Required")
                Exit Sub
            Else
                ' Clears a tail error left over from an earlier attempt.
                ErrorProvider1.SetError(Me.cboTail, "")
            End If
            NORTENEXFunctions.UpdateRecord(DataClasses.recType.NotNew)
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "Record Save Error")
        End Try

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.saveMenu_Click()
        Application.Exit()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Rows.Count - 1 puts the window on the last flight. An empty table gives -1.
        Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Position = Me.objdsNORTENEX.Tables("tblFlightLogPPC").Rows.Count - 1
        Me.objdsNORTENEX_PositionChanged()
        SetupUserPref()
        DisplayCurrentRecord()
        NORTENEXFunctions.ConfigureTimeStyle()
        Dim regKey As RegistryKey
        ' OpenSubKey returns Nothing when the key is missing, and that takes the Else branch
        ' below.
        regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        Dim timeBaseSetting As String
        Dim nowUtc As Date = Date.UtcNow
        ' This is local time minus UTC in minutes. A machine at UTC-5 gives -300.
        Dim localOffsetMinutes As Short = DateDiff(DateInterval.Minute, nowUtc, nowUtc.ToLocalTime)
        If regKey Is Nothing = False Then
            timeBaseSetting = regKey.GetValue("TimeBase", "UTC")
            regKey.Close()
            ' TimeBase is the number of minutes added to UTC for the shown clock. "UTC" gives the
            ' local offset and a Local Time tooltip, "Local" gives 0 and a UTC tooltip, and any
            ' other value is read as minutes. For example, "330" gives 330 and a tooltip of 5.5
            ' hrs.
            Select Case timeBaseSetting
                Case Is = "UTC"
                    TimeBase = localOffsetMinutes
                    Me.ToolTip1.SetToolTip(NORTENEXFunctions.My.frmMain.DateTimePicker1, "Block Out Date (Local Time)")

                Case Is = "Local"
                    TimeBase = 0
                    Me.ToolTip1.SetToolTip(Me.DateTimePicker1, "Block Out Date (UTC)")

                Case Else
                    TimeBase = CInt(timeBaseSetting)
                    Me.ToolTip1.SetToolTip(Me.DateTimePicker1, _
                        "Block Out Date (Custom Time Offset: " & Format(CDbl(timeBaseSetting) / 60, "0.0") & " hrs)")

            End Select
            ' display tooltip for offset time 
        Else
            TimeBase = localOffsetMinutes
            Me.ToolTip1.SetToolTip(Me.DateTimePicker1, "Block Out Date (UTC)")
        End If
        Dim tmpdate As Date
        tmpdate = DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow)
        ' Subtracting the seconds part puts the time on the whole minute, so 14:07:42 becomes
        ' 14:07:00.
        tmpdate = DateAdd(DateInterval.Second, -DatePart(DateInterval.Second, tmpdate), tmpdate)
        Me.txtUTC.Text = Format(tmpdate, "HH:mm")

        ' The four time boxes get the same TimeBase as the clock.
        txtOut.TimeOffsetValue = TimeBase
        txtOff.TimeOffsetValue = TimeBase
        txtOn.TimeOffsetValue = TimeBase
        txtIn.TimeOffsetValue = TimeBase

        ' The clock is refreshed every second, so a new minute shows within a second of starting.
        Timer1.Interval = 1000
        Timer1.Enabled = True

        Try
            ' CreateSubKey opens the key, and makes it first when it is missing.
            regKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")

            Dim PicPath As String
            ' The default is the Pictures folder. That is a folder, not a file, so File.Exists is
            ' False and the built-in picture is shown.
            PicPath = regKey.GetValue("PicPath", System.Environment.GetFolderPath(Environment.SpecialFolder.MyPictures))
            regKey.Close()

            If System.IO.File.Exists(PicPath) Then
                Dim tmpImage As System.Drawing.Image
                tmpImage = Image.FromFile(PicPath)
                ' dblRatio is width over height. An 800 by 600 picture gives 1.33, and the box
                ' width becomes its height times that.
                dblRatio = tmpImage.Width / tmpImage.Height
                Me.PictureBox1.Image = tmpImage
            Else
                Dim picAssy As Reflection.Assembly
                picAssy = System.Reflection.Assembly.GetExecutingAssembly
                Dim picStream As IO.Stream
                picStream = picAssy.GetManifestResourceStream("QuabeTor.C5LandingSmall.JPG")
                PictureBox1.Image = System.Drawing.Image.FromStream(picStream)
                ' The built-in picture uses a fixed ratio instead of a measured one.
                dblRatio = 1.3
            End If
            PictureBox1.Width = PictureBox1.Height * dblRatio
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "Pic Setup on Form Load Error")
        End Try

        dsCrewDay = New DataSet()
    End Sub

    
    ''' <summary>
    ''' The category time boxes, in the order of NORTENEXFunctions.AuxColumns.
    ''' </summary>
    Friend Function AuxBoxes() As TextBoxTime.TextBoxTime()
        ' Element X of this array matches column X of the aux query in DisplayCurrentRecord, so
        ' reordering it sends values to other boxes.
        Return New TextBoxTime.TextBoxTime() {TextBoxTime8, TextBoxTime15, TextBoxTime9, TextBoxTime10, TextBoxTime11, _
            TextBoxTime12, TextBoxTime13, TextBoxTime14, TextBoxTime1, TextBoxTime2, TextBoxTime3, TextBoxTime4, TextBoxTime5}
    End Function

    ''' <summary>
    ''' Applies the settings that frmUserPref stores to this window.
    ''' </summary>
    Public Sub SetupUserPref()
        Dim PrefKey As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        ' The third character of TimePref picks the sub-category format, as frmUserPref saves it.
        If Mid(CStr(PrefKey.GetValue("TimePref", "1011")), 3, 1) = "0" Then
            SubCatDisplayFormat = SubCatDsply.HHHmmm
        Else
            SubCatDisplayFormat = SubCatDsply.HoursTenths
        End If
        ' frmCrewDuty stores the limit in minutes, with the same default.
        intFDPMinutes = CInt(PrefKey.GetValue("FDP", "960"))
        PrefKey.Close()
        ' The aux names load after the key is closed. ShowLogbook also calls this when another
        ' logbook opens.
        NORTENEXFunctions.LoadAuxNames()
    End Sub

    ''' <summary>
    ''' Shows the current tblFlightLogPPC row, and the rows stored with it, in the window's
    ''' controls. An empty Null time shows as an empty box.
    ''' </summary>
    Friend Sub DisplayCurrentRecord()
        Dim cm As BindingManagerBase = Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC")
        ' The event list and EventLog are cleared before the empty check, so an empty table or no
        ' current row leaves no events from the previous record.
        ListView1.Items.Clear()
        ReDim EventLog(3, 0)
        If cm.Count = 0 OrElse cm.Position < 0 Then Exit Sub
        Dim dr As DataRow = CType(cm.Current, DataRowView).Row
        ' EventID links the flight to its OPR, aux and event rows, which are read below.
        Dim intEventID As Integer = MakeInt(dr("EventID"))

        If Not IsDBNull(dr("dteDate")) Then DateTimePicker1.Value = dr("dteDate")
        ShowValue(cboFrom, dr("intFrom"))
        ShowValue(cboTo, dr("intTo"))
        ShowValue(cboType, dr("intType"))
        cboTail.Text = MakeString(dr("strTail"))
        txtOut.TimeString = MakeHHmmString(dr("dteOut"))
        txtOff.TimeString = MakeHHmmString(dr("dteOff"))
        txtOn.TimeString = MakeHHmmString(dr("dteOn"))
        txtIn.TimeString = MakeHHmmString(dr("dteIn"))
        ' tbtBlock holds the block minutes, and txtBlock copies the text that tbtBlock formats
        ' from them.
        tbtBlock.ValueMinutes = MinutesOf(dr("Block"))
        txtBlock.Text = tbtBlock.TimeString
        ' Flight uses -1 for Null, as MinutesOf does. TimeDispFormats decides whether the minutes
        ' show as an HHHmm string or in tenths.
        Dim flight As Integer = MinutesOf(dr("Flight"))
        If flight < 0 Then
            txtFlight.Text = ""
        ElseIf TimeDispFormats().Flight = DataClasses.MyTimeFormat.HHHmm Then
            txtFlight.Text = ConvertMinutesToFlighTimeString(flight)
        Else
            txtFlight.Text = MinutesToHoursTenths(flight)
        End If
        TextBoxTime6.ValueMinutes = MinutesOf(dr("Night"))
        TextBoxTime7.ValueMinutes = MinutesOf(dr("IFR"))
        txtCrew.Text = MakeString(dr("memCrew"))
        txtNotes.Text = MakeString(dr("Notes"))
        txtFlightNumber.Text = MakeString(dr("txtFlightNumber"))
        ' The flags are checked in this order, so when more than one is set the later one wins.
        ' For example, booCommander together with booDeadhead shows index 3.
        cboCommand.SelectedIndex = 0
        If MakeBoolean(dr("booCommander")) Then cboCommand.SelectedIndex = 1
        If MakeBoolean(dr("booSIC")) Then cboCommand.SelectedIndex = 2
        If MakeBoolean(dr("booDeadhead")) Then cboCommand.SelectedIndex = 3

        Dim dt As New DataTable
        ExecParams("SELECT dblPAX, dblCargo FROM tblOPRData WHERE EventID = ?", New Object() {intEventID}, dt)
        ' A count typed here before is taken first, so that setting the Value below replaces its text.
        TakeTypedCount(nPax)
        nPax.Value = 0
        txtCargo.Text = ""
        ' A flight with no OPR row shows 0 passengers and an empty cargo box.
        If dt.Rows.Count > 0 Then
            nPax.Value = MakeInt(dt.Rows(0)("dblPAX"))
            txtCargo.Text = MakeString(dt.Rows(0)("dblCargo"))
        End If

        dt = New DataTable
        ' The columns come from AuxColumns in the same order as AuxBoxes, so column X fills box X.
        ExecParams("SELECT " & String.Join(", ", AuxColumns) & " FROM tblAuxFLightTime WHERE EventID = ?", New Object() {intEventID}, dt)
        Dim boxes() As TextBoxTime.TextBoxTime = AuxBoxes()
        For X As Integer = 0 To boxes.Length - 1
            ' Every box gets -1, the empty value, when the flight has no aux row.
            If dt.Rows.Count > 0 Then boxes(X).ValueMinutes = MinutesOf(dt.Rows(0)(X)) Else boxes(X).ValueMinutes = -1
        Next

        dt = New DataTable
        ' Events come back in the order they were stored, by EvenAccID, joined to their names.
        ' Each one is added with its count, day flag, seat code, event id and name.
        ExecParams("SELECT tblEventAcc.NumAcc, tblEventAcc.DayOrNt, tblEventAcc.Seat, tblEventAcc.EventInfoID, tblEventInfo.EventName " & _
            "FROM tblEventAcc INNER JOIN tblEventInfo ON tblEventAcc.EventInfoID = tblEventInfo.EventInfoID " & _
            "WHERE tblEventAcc.LogEventID = ? ORDER BY tblEventAcc.EvenAccID", New Object() {intEventID}, dt)
        For Each ev As DataRow In dt.Rows
            AddToEventList(MakeInt(ev(0)), MakeBoolean(ev(1)), MakeInt(ev(2)), MakeInt(ev(3)), MakeString(ev(4)))
        Next
    End Sub

    ''' <summary>
    ''' Null becomes -1, which the time boxes take as empty. Any other value must convert to
    ''' Integer.
    ''' </summary>
    Private Function MinutesOf(ByVal value As Object) As Integer
        If IsDBNull(value) Then Return -1
        Return CInt(value)
    End Function

    ''' <summary>
    ''' Null clears both the selection and the text. Any other value selects the list item whose
    ''' value matches it.
    ''' </summary>
    Private Sub ShowValue(ByVal cbo As ComboBox, ByVal value As Object)
        If IsDBNull(value) Then
            cbo.SelectedIndex = -1
            cbo.Text = ""
        Else
            cbo.SelectedValue = value
        End If
    End Sub

    ''' <summary>
    ''' Fills the row that AddNew has just made: the next unused EventID, today's date in the time base,
    ''' and the defaults that frmUserPref stores.
    ''' </summary>
    Friend Function MakeNewRecord() As Boolean
        Dim cm As BindingManagerBase = Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC")
        ' cm.Current is the row that AddNew has just made, so this must run straight after AddNew.
        Dim drNew As DataRowView = CType(cm.Current, DataRowView)
        Dim intRecs As Integer
        Dim dsMax As New DataSet
        ' A deleted flight leaves its OPR, aux and event rows, so its EventID is not given again.
        ExecSQL("SELECT Max(EventID) FROM (SELECT EventID FROM tblFlightLogPPC UNION SELECT EventID FROM tblOPRData" & _
            " UNION SELECT EventID FROM tblAuxFLightTime UNION SELECT LogEventID FROM tblEventAcc)", intRecs, dsMax)
        ' The new EventID is one past the larger of the database maximum and the in-memory
        ' maximum, and the in-memory maximum counts unsaved rows. With 41 stored and 42 unsaved,
        ' the new row gets 43.
        drNew("EventID") = Math.Max(MakeInt(dsMax.Tables(0).Rows(0).Item(0)), MakeInt(objdsNORTENEX.tblFlightLogPPC.Compute("Max(EventID)", ""))) + 1
        ' The date is today in the time base, which can differ from the machine's local date near
        ' midnight.
        drNew("dteDate") = DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow).Date

        Dim PrefKey As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        Dim DefaultAC As Integer = CInt(PrefKey.GetValue("DefaultAC", "-1"))
        ' -1 means no default aircraft, and then intType is left empty.
        If DefaultAC <> -1 Then drNew("intType") = DefaultAC
        Dim DefaultPIC As String = CStr(PrefKey.GetValue("DefaultPIC", "0"))
        ' DefaultPIC "1" sets the commander flag and "2" sets SIC. Any other value leaves both
        ' False.
        drNew("booCommander") = (DefaultPIC = "1")
        drNew("booSIC") = (DefaultPIC = "2")
        drNew("booDeadhead") = False
        ' The flight before this one is the last row of the table, ahead of the new one.
        Dim rows As DataRowCollection = objdsNORTENEX.tblFlightLogPPC.Rows
        If rows.Count > 0 Then
            ' ToIsFrom starts the new flight where the last one ended, and CrewCopy copies the
            ' last flight's crew.
            If CStr(PrefKey.GetValue("ToIsFrom", "False")) = "True" Then drNew("intFrom") = rows(rows.Count - 1)("intTo")
            If CStr(PrefKey.GetValue("CrewCopy", "False")) = "True" Then drNew("memCrew") = rows(rows.Count - 1)("memCrew")
        End If
        PrefKey.Close()
        ' EndCurrentEdit commits the new row into tblFlightLogPPC.
        cm.EndCurrentEdit()
        ' The result is always True. A failure comes out as an exception, and the callers catch
        ' it.
        Return True
    End Function

    ''' <summary>
    ''' File > Exit saves the shown record with the same checks as closing the window.
    ''' </summary>
    Private Sub saveMenu_Click()
        ' A fresh CancelEventArgs lets the Closing checks and the save run without closing the
        ' window.
        frmMain_Closing(Me, New System.ComponentModel.CancelEventArgs())
    End Sub

    ''' <summary>
    ''' Each ToolBar2 button runs the code of its menu item.
    ''' </summary>
    Private Sub ToolBar2_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
        ' Buttons are compared by reference, so a button that is not listed here does nothing.
        If e.Button Is btnOpen Then MenuItem15.PerformClick()
        If e.Button Is btnPrint Then MenuItem13.PerformClick()
        If e.Button Is btnCut Then mnuCut.PerformClick()
        If e.Button Is btnCopy Then mnuCopy.PerformClick()
        If e.Button Is btnPaste Then mnuPaste.PerformClick()
        If e.Button Is btnTotals Then MenuItem10.PerformClick()
        If e.Button Is btnSearch Then MenuItem9.PerformClick()
        If e.Button Is btnCrewDuty Then MenuItem21.PerformClick()
    End Sub

    ' Tools > Totals: the modules write the window through NORTENEXFunctions.My.frmTotals, so a
    ' Totals window already open is closed first: it would write into the new one.
    Private Sub MenuItem10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        If Not NORTENEXFunctions.My.frmTotals Is Nothing Then NORTENEXFunctions.My.frmTotals.Close()
        NORTENEXFunctions.My.frmTotals = New frmTotals()
        NORTENEXFunctions.My.frmTotals.Show()
    End Sub

    ' Tools > Search: one search window, kept until it closes.
    Private Sub MenuItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        If NORTENEXFunctions.My.frmSearch Is Nothing Then NORTENEXFunctions.My.frmSearch = New frmSearch()
        NORTENEXFunctions.My.frmSearch.Show()
        NORTENEXFunctions.My.frmSearch.BringToFront()
    End Sub

    ' Tools > Utilities: the window's changes are shown here when it closes.
    Private Sub MenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' The reference is cleared after Dispose, so later code cannot reach a disposed window
        ' through NORTENEXFunctions.My.
        NORTENEXFunctions.My.frmUtil = New frmUtil()
        NORTENEXFunctions.My.frmUtil.ShowDialog(Me)
        NORTENEXFunctions.My.frmUtil.Dispose()
        NORTENEXFunctions.My.frmUtil = Nothing
        DisplayCurrentRecord()
    End Sub

    ' Tools > Crew Duty.
    Private Sub MenuItem21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        Dim f As New frmCrewDuty()
        f.ShowDialog(Me)
        f.Dispose()
    End Sub

    ' Tools > Preferences: what is saved applies to this window at once.
    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        NORTENEXFunctions.My.frmUserPref = New frmUserPref()
        NORTENEXFunctions.My.frmUserPref.ShowDialog(Me)
        NORTENEXFunctions.My.frmUserPref.Dispose()
        ' As with frmUtil, the reference is cleared after the window is disposed. SetupUserPref
        ' then reads what it saved.
        NORTENEXFunctions.My.frmUserPref = Nothing
        SetupUserPref()
    End Sub

    ' Help > Activate.
    Private Sub MenuItem20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        Dim f As New frmRegister()
        f.ShowDialog(Me)
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Out, off, on and in give the block and flight times.
    ''' </summary>
    Private Sub txtTimes_MinuteValueChanged(ByVal sender As Object) Handles txtOut.MinuteValueChanged, txtOff.MinuteValueChanged, txtOn.MinuteValueChanged, txtIn.MinuteValueChanged
        FigureTimes()
    End Sub

    Private Sub cboAirport_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFrom.Validating, cboTo.Validating
        Dim cbo As ComboBox = CType(sender, ComboBox)
        ' strErrorMsg starts empty, so a check that writes no message clears the error icon. A
        ' valid code also selects the exact list item.
        Dim strErrorMsg As String = ""
        If NORTENEXFunctions.ValidICAO(cbo, strErrorMsg) Then cbo.SelectedIndex = cbo.FindStringExact(cbo.Text)
        ErrorProvider1.SetError(cbo, strErrorMsg)
    End Sub

    Private Sub cboTail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboTail.Validating
        ' The same check as in the save path, run when the field loses the focus, so the icon
        ' shows before a save is tried.
        If Trim(cboTail.Text) = "" Then
            ErrorProvider1.SetError(Me.cboTail, "Aircraft Tail Number Required")
        Else
            ErrorProvider1.SetError(Me.cboTail, "")
        End If
    End Sub

    Private Sub cboType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.GotFocus
        ' The text on entry is kept, so Validating can skip a type that was not changed.
        m_TypeTemp = cboType.Text
    End Sub

    ''' <summary>
    ''' A changed type must be in the list; a new name is offered to frmAcftEdit.
    ''' </summary>
    Private Sub cboType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboType.Validating
        If cboType.Text = m_TypeTemp Then Exit Sub
        Dim strErrorMsg As String = ""
        NORTENEXFunctions.ValidAcftType(cboType, strErrorMsg)
        ' Windows that were disabled while frmAcftEdit was shown are enabled again.
        EnableOpenForms()
        ErrorProvider1.SetError(cboType, strErrorMsg)
        m_TypeTemp = cboType.Text
    End Sub

    ''' <summary>
    ''' The seat button offers the seats of the chosen type's layout.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        Dim ac As New DataClasses.AcftType
        ' FindDisplay's result is cast to the seat layout. Seats is a 1-based Collection, and
        ' element (1) of each item is the text that btnSeat shows.
        ac.SeatConfig = CType(NORTENEXFunctions.FindDisplay(cboType.Text), DataClasses.AcftType.StCfg)
        m_Seats = ac.Seats
        ' A layout with no seats leaves the button text unchanged.
        If m_Seats.Count > 0 Then btnSeat.Text = m_Seats(1)(1)
    End Sub

    Private Sub frmAcftEdit_DoneWithAcftEdit(ByVal sender As Object, ByVal e As System.EventArgs) Handles frmAcftEdit.DoneWithAcftEdit
        cboType.SelectedIndex = cboType.FindStringExact(frmAcftEdit.txtShortName.Text)
        ErrorProvider1.SetError(cboType, "")
        m_TypeTemp = cboType.Text
    End Sub

    Private Sub btnSeat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeat.Click
        ' Steps to the next seat and wraps around. With three seats, i Mod 3 + 1 turns 1 into 2, 2
        ' into 3, and 3 back into 1.
        If m_Seats Is Nothing OrElse m_Seats.Count = 0 Then Exit Sub
        For i As Integer = 1 To m_Seats.Count
            If m_Seats(i)(1) = btnSeat.Text Then
                btnSeat.Text = m_Seats(i Mod m_Seats.Count + 1)(1)
                Exit Sub
            End If
        Next
        ' Text that matches no seat, such as a seat of the previous type, starts again at the
        ' first seat.
        btnSeat.Text = m_Seats(1)(1)
    End Sub

    Private Sub btnDayNight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDayNight.Click
        If btnDayNight.Text = "Day" Then btnDayNight.Text = "Night" Else btnDayNight.Text = "Day"
    End Sub

    ''' <summary>
    ''' Each + button adds one of its list's events, as day or night and in the shown seat, whose
    ''' code is its place in AddToEventList's seat names.
    ''' </summary>
    Private Sub cmdEventPlus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTOPlus.Click, cmdInFltEventPlus.Click, cmdAppPlus.Click, cmdLandPlus.Click
        ' cboTakeOff is the list for cmdTOPlus. The other three buttons replace it with their own
        ' lists.
        Dim cbo As ComboBox = cboTakeOff
        If sender Is cmdInFltEventPlus Then cbo = cboInflight
        If sender Is cmdAppPlus Then cbo = cboApproach
        If sender Is cmdLandPlus Then cbo = cboLand
        Dim strErrorMsg As String = ""
        ' UpdateComboList must succeed without a message before the event is added. Otherwise its
        ' message shows on the combo.
        If NORTENEXFunctions.UpdateComboList(cbo, strErrorMsg) AndAlso strErrorMsg = "" Then
            cbo.SelectedIndex = cbo.FindStringExact(cbo.Text)
            ' The seat code is the index of the button text in this list, so "Front" gives 2 and a
            ' text outside it gives -1. The count is 1, and the day flag is True when the button
            ' shows Day.
            AddToEventList(1, btnDayNight.Text = "Day", Array.IndexOf(New String() {"Left", "Rt", "Front", "Back", "Single"}, btnSeat.Text), _
                CInt(cbo.SelectedValue), cbo.Text)
        End If
        ErrorProvider1.SetError(cbo, strErrorMsg)
    End Sub

    Private Sub cmdEventMinus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEventMinus.Click
        ' Nothing happens when no event is selected.
        If ListView1.SelectedIndices.Count > 0 Then RemoveFromEventList()
    End Sub

    ''' <summary>
    ''' Each category button puts the flight's block time into the time box beside it.
    ''' </summary>
    Private Sub CategoryButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, _
        Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, _
        Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button15.Click
        ' buttons and boxes are parallel lists. Button8 fills TextBoxTime6 (Night) and Button9
        ' fills TextBoxTime7 (IFR). The other 13 fill AuxBoxes in order, so Button10 fills
        ' TextBoxTime8.
        Dim buttons() As Button = {Button8, Button9, Button10, Button7, Button11, Button12, Button13, Button14, Button15, Button6, _
            Button1, Button2, Button3, Button4, Button5}
        Dim boxes As New List(Of TextBoxTime.TextBoxTime)(New TextBoxTime.TextBoxTime() {TextBoxTime6, TextBoxTime7})
        boxes.AddRange(AuxBoxes())
        ' A block of -1 copies as an empty box.
        boxes(Array.IndexOf(buttons, sender)).ValueMinutes = tbtBlock.ValueMinutes
    End Sub

    ''' <summary>
    ''' P/S/O shares the block among udSplitCount crew as primary, secondary and other; P/O as
    ''' primary and other. SplitTimes counts in tenths when the block is shown in tenths.
    ''' </summary>
    Private Sub btnSplit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPSO.Click, btnPO.Click
        Dim intShare As Integer = CInt(udSplitCount.Value)
        Dim strPrim, strSec, strOther As String
        Dim bTenths As Boolean = TimeDispFormats().Block = DataClasses.MyTimeFormat.HoursTenths
        ' When SplitTimes returns False, the three boxes stay as they were.
        If Not NORTENEXFunctions.SplitTimes(sender Is btnPO, intShare, strPrim, strSec, strOther, bTenths) Then Exit Sub
        ' In tenths, each unit is 6 minutes, so 15 tenths becomes 90 minutes.
        Dim unit As Integer = IIf(bTenths, 6, 1)
        ' Primary goes to TextBoxTime1, secondary to TextBoxTime2 and other to TextBoxTime5.
        TextBoxTime1.ValueMinutes = CInt(strPrim) * unit
        TextBoxTime2.ValueMinutes = CInt(strSec) * unit
        TextBoxTime5.ValueMinutes = CInt(strOther) * unit
    End Sub

    ' File > New: a new logbook in a picked folder.
    Private Sub MenuItem11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        ' The logbook loads only when SetPathToDatabase reports that it connected one.
        If SetPathToDatabase(DBCreateStatus.ShowDialogNewDB) Then ShowLogbook()
    End Sub

    ' File > Open: a picked logbook file.
    Private Sub MenuItem15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        If SetPathToDatabase(DBCreateStatus.ShowDialogExistingDB) Then ShowLogbook()
    End Sub

    ''' <summary>
    ''' Loads the logbook that SetPathToDatabase connected and opens on its last record, as
    ''' frmMain_Load does.
    ''' </summary>
    Private Sub ShowLogbook()
        ' The aux names and the shown record are refreshed after the data load, so they match the
        ' logbook just opened.
        LoadDataSet()
        Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Position = Me.objdsNORTENEX.Tables("tblFlightLogPPC").Rows.Count - 1
        Me.objdsNORTENEX_PositionChanged()
        NORTENEXFunctions.LoadAuxNames()
        DisplayCurrentRecord()
    End Sub

    ''' <summary>
    ''' Tools > Customize: the name boxes open over the category buttons whose names they edit.
    ''' </summary>
    Private Sub MenuItem17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        Dim boxes() As TextBox = NameBoxes()
        Dim buttons() As Button = NamedButtons()
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = buttons(i).Text
        Next
        ' PointToScreen followed by PointToClient turns the first named button's corner into this
        ' form's coordinates. That puts the panel over the buttons even when they sit inside
        ' containers.
        pnlButtonName.Location = Me.PointToClient(buttons(0).PointToScreen(New System.Drawing.Point(0, 0)))
        pnlButtonName.Visible = True
        pnlButtonName.BringToFront()
        cmdEditFlightTimeInfo.Visible = True
        btnRestoreAux.Visible = True
    End Sub

    ' TextBox1 to TextBox8 name the buttons that SaveAuxNames stores as PrefID 1 to 8.
    Private Function NameBoxes() As TextBox()
        Return New TextBox() {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8}
    End Function

    Private Function NamedButtons() As Button()
        ' This list has the same order as NameBoxes: box i names button i, so TextBox1 names
        ' Button10.
        Return New Button() {Button10, Button7, Button11, Button12, Button13, Button14, Button15, Button6}
    End Function

    Private Sub NameBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus, TextBox2.LostFocus, _
        TextBox3.LostFocus, TextBox4.LostFocus, TextBox5.LostFocus, TextBox6.LostFocus, TextBox7.LostFocus, TextBox8.LostFocus
        ' The box's index finds its button. For example, TextBox3 renames Button11 when it loses
        ' the focus.
        NamedButtons()(Array.IndexOf(NameBoxes(), sender)).Text = CType(sender, TextBox).Text
    End Sub

    Private Sub cmdEditFlightTimeInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEditFlightTimeInfo.Click
        ' Stores the names through SaveAuxNames, then hides the edit panel and its two buttons.
        NORTENEXFunctions.SaveAuxNames()
        pnlButtonName.Visible = False
        cmdEditFlightTimeInfo.Visible = False
        btnRestoreAux.Visible = False
    End Sub

    ' The names a new logbook starts with (CreateNewDatabase, tblUserPref 1 to 8).
    Private Sub btnRestoreAux_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRestoreAux.Click
        ' The defaults show at once but are stored only when cmdEditFlightTimeInfo_Click calls
        ' SaveAuxNames.
        Dim names() As String = {"X-Country", "Solo", "Dual Rec'vd", "Sim IFR", "Formation", "Simulator", "Custom 1", "Custom 2"}
        For i As Integer = 0 To names.Length - 1
            NameBoxes()(i).Text = names(i)
            NamedButtons()(i).Text = names(i)
        Next
    End Sub

    ' The clock shows the time in the chosen time base.
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick works from the current UTC, so a missed tick does not leave the clock behind.
        txtUTC.Text = Format(DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow), "HH:mm")
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "Pictures|*.jpg;*.jpeg;*.gif;*.bmp;*.png"
        ' Cancelling leaves both the picture and its saved path as they are.
        If dlg.ShowDialog(Me) = DialogResult.OK Then ShowPicture(dlg.FileName)
    End Sub

    ''' <summary>
    ''' Keeps the picked picture as PicPath, which frmMain_Load shows at the next start, and shows it.
    ''' </summary>
    Friend Sub ShowPicture(ByVal PicPath As String)
        ' The path is saved before the image loads. A file that then fails to load is still tried
        ' at the next start, where frmMain_Load catches the error.
        Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor").SetValue("PicPath", PicPath)
        Dim tmpImage As System.Drawing.Image = Image.FromFile(PicPath)
        dblRatio = tmpImage.Width / tmpImage.Height
        PictureBox1.Image = tmpImage
        PictureBox1.Width = PictureBox1.Height * dblRatio
    End Sub

    Private Sub PictureBox1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.SizeChanged
        ' Any resize keeps the width equal to the height times dblRatio. When this handler runs
        ' again, the width is already right.
        PictureBox1.Width = PictureBox1.Height * dblRatio
    End Sub

    ''' <summary>
    ''' The Edit menu acts on the text of the field that has the focus: a text box, the box inside
    ''' a TextBoxTime, or a combo box.
    ''' </summary>
    Private Sub EditMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCut.Click, mnuCopy.Click, _
        mnuPaste.Click, mnuSelectCopy.Click, mnuSelectPaste.Click
        ' The loop walks down nested containers to the innermost focused control, which reaches
        ' the text box inside a TextBoxTime.
        Dim c As Control = Me.ActiveControl
        Do While TypeOf c Is ContainerControl AndAlso CType(c, ContainerControl).ActiveControl IsNot Nothing
            c = CType(c, ContainerControl).ActiveControl
        Loop
        ' The Select variants select all the text first, so they copy the whole field or paste
        ' over all of it.
        If sender Is mnuSelectCopy Or sender Is mnuSelectPaste Then
            If TypeOf c Is TextBoxBase Then CType(c, TextBoxBase).SelectAll()
            If TypeOf c Is ComboBox Then CType(c, ComboBox).SelectAll()
        End If
        If TypeOf c Is TextBoxBase Then
            Dim tb As TextBoxBase = CType(c, TextBoxBase)
            If sender Is mnuCut Then tb.Cut()
            If sender Is mnuCopy Or sender Is mnuSelectCopy Then tb.Copy()
            If sender Is mnuPaste Or sender Is mnuSelectPaste Then tb.Paste()
        ElseIf TypeOf c Is ComboBox Then
            Dim cbo As ComboBox = CType(c, ComboBox)
            ' A ComboBox has no Cut or Copy method, so its selected text goes to the clipboard
            ' here, and Cut then clears that text.
            If sender IsNot mnuPaste And sender IsNot mnuSelectPaste AndAlso cbo.SelectedText <> "" Then Clipboard.SetText(cbo.SelectedText)
            If sender Is mnuCut Then cbo.SelectedText = ""
            ' The pasted text replaces the selection, or goes in at the caret when nothing is
            ' selected.
            If sender Is mnuPaste Or sender Is mnuSelectPaste Then cbo.SelectedText = Clipboard.GetText()
        End If
    End Sub

    ' Help > About.
    Private Sub MenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        MsgBox(Application.ProductName & " " & Application.ProductVersion, MsgBoxStyle.Information, "About")
    End Sub

    ' Help > Support Website: the system's browser opens the site.
    Private Sub MenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Try
            ' Process.Start hands the address to the system's default browser. A failure shows its
            ' message instead.
            Process.Start("http://www.evrotia.com")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Support Website")
        End Try
    End Sub

    Private Sub ToolBar1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolBar1.GotFocus

    End Sub

    Private Sub ToolBar1_ButtonClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Dim strErrorMsg As String
        ' Focusing the toolbar takes the focus off the field being edited, which raises that
        ' field's Validating first.
        ToolBar1.Focus()
        Try
            ' Index 8 deletes the record, so it skips the save checks. Every other button saves
            ' the shown record first and stops at the first failed check.
            If Me.ToolBar1.Buttons.IndexOf(e.Button) <> 8 Then
                If Not NORTENEXFunctions.ValidICAO(cboTo, strErrorMsg) Then
                    ErrorProvider1.SetError(Me.cboTo, "Destination Required")
                    Exit Sub
                End If

                If Not NORTENEXFunctions.ValidICAO(cboFrom, strErrorMsg) Then
                    ErrorProvider1.SetError(Me.cboFrom, "Departure Location Required")
                    Exit Sub
                End If

                If Trim(cboType.Text) = "" Then
                    ErrorProvider1.SetError(Me.cboType, "Aircraft Type Required")
                    Exit Sub
                End If
                If Me.cboType.FindStringExact(Me.cboType.Text) = ListBox.NoMatches Then
                    Me.cboTail.Focus()
                    Exit Sub
                End If
                If Trim(cboTail.Text) = "" Then
                    ErrorProvider1.SetError(Me.cboTail, "Aircraft Tail Number Required")
                    Exit Sub
                Else
                    ErrorProvider1.SetError(Me.cboTail, "")
                End If

                ' When UpdateRecord returns False, the move is cancelled, so the record that
                ' failed stays on screen.
                If Not NORTENEXFunctions.UpdateRecord(DataClasses.recType.NotNew) Then
                    MsgBox("Could not save record, please check for valid inputs and try again", MsgBoxStyle.Critical, _
                     "Record Save Error")
                    Exit Sub
                End If
            End If
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "Record Save Error")
            Exit Sub
        End Try

        Try
            ' The case is chosen by the button's index: 0 first, 1 previous, 3 next (or a new
            ' record past the last), 4 last, 6 new, 8 delete. Index 2 and indexes with no case
            ' only save.
            Select Case ToolBar1.Buttons.IndexOf(e.Button)
                Case 0
                    Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Position = 0
                Case 1
                    ' At the first row, the binding manager keeps Position at 0.
                    Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Position -= 1
                Case 2
            'Leave be
                Case 3
                    Dim oldPosition As Integer = Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Position
                    Dim lastIndex As Integer = Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Count - 1
                    ' The binding manager keeps Position inside the list, so +1 on the last row
                    ' stays put. oldPosition and lastIndex are taken first so that case can be
                    ' detected and a new record appended.
                    Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Position += 1

                    If oldPosition = lastIndex Then
                        Try
                            ' EndCurrentEdit before AddNew commits the shown row, and
                            ' MakeNewRecord then fills in the new one.
                            Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").EndCurrentEdit()
                            Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").AddNew()

                            Me.objdsNORTENEX_PositionChanged()
                            If Not MakeNewRecord() Then
                                MessageBox.Show("Could not Make new record", "Record Add Error")
                                Exit Sub
                            End If
                        Catch exp As Exception
                            MessageBox.Show(exp.Message, "Record Add Error")
                        End Try
                    End If
                Case 4
                    Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Position = Me.objdsNORTENEX.Tables("tblFlightLogPPC").Rows.Count - 1

                Case 6
                    Try
                        Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").EndCurrentEdit()
                        ' The same steps as for Next past the last row, from any position.
                        Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").AddNew()

                        Me.objdsNORTENEX_PositionChanged()
                        If Not MakeNewRecord() Then
                            MessageBox.Show("Could not Make new record", "Record Add Error")
                            Exit Sub
                        End If
                    Catch exp As Exception
                        MessageBox.Show(exp.Message, "Record Add Error")
                    End Try
                Case 8

                    If Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Count > 0 Then
                        ' The EventID is read from txtEventID for DeleteEvent before RemoveAt
                        ' drops the row from the dataset.
                        NORTENEXFunctions.DeleteEvent(CInt(Me.txtEventID.Text))
                        Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").RemoveAt(Me.BindingContext(Me.objdsNORTENEX, "tblFlightLogPPC").Position)
                        Me.objdsNORTENEX_PositionChanged()
                    End If

            End Select
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "Record Move Error")
        End Try
        ' The label and the controls are redrawn after every button, including after a failed
        ' move.
        Me.objdsNORTENEX_PositionChanged()
        DisplayCurrentRecord()
    End Sub

    ' Mono enables the windows that a modal window disabled again only when that window closes,
    ' and frmPickDates and frmAcftEdit hide themselves: every open window is usable again.
    Private Sub EnableOpenForms()
        For Each f As Form In Application.OpenForms
            f.Enabled = True
        Next
    End Sub

    ' Started when the Crew Duty window closes: shows the time left in the crew day.
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Each tick refreshes the crew-day display against the intFDPMinutes limit that
        ' SetupUserPref read.
        NORTENEXFunctions.UpdateCrewDuty(Me, intFDPMinutes)
    End Sub

    ' File > Print-N-Export: Make Report raises DonePickingOptions; Cancel raises nothing.
    Private WithEvents frmPick As frmPickDates

    Private Sub MenuItem13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        ' frmPick is a field, so its DonePickingOptions event reaches frmPick_DonePickingOptions
        ' while the dialog is open. It is disposed and cleared once ShowDialog returns.
        frmPick = New frmPickDates()
        frmPick.ShowDialog(Me)
        EnableOpenForms()
        frmPick.Dispose()
        frmPick = Nothing
    End Sub

    ''' <summary>
    ''' Gives the chosen report the logbook rows in the chosen dates (and the initial times when
    ''' chosen) and the time formats, then prints it or exports it to the file the user picks.
    ''' </summary>
    Private Sub frmPick_DonePickingOptions(ByVal sender As Object, ByVal e As System.EventArgs) Handles frmPick.DonePickingOptions
        Dim fileName As String = ""
        ' When PrintOrExport is False, the report is exported, so a file is picked first.
        ' Cancelling the file dialog ends the handler before any report is made.
        If Not frmPick.PrintOrExport Then
            Dim dlg As New SaveFileDialog()
            dlg.Filter = "Excel (*.xls)|*.xls|All files (*.*)|*.*"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            fileName = dlg.FileName
        End If
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportClass
        ' An export always uses the Excel report. A print uses ReportType to choose between the
        ' two print reports.
        If fileName <> "" Then
            rpt = New rptExportToExcelBig()
        ElseIf frmPick.ReportType = DataClasses.rptType.ATP Then
            rpt = New rptATP()
        Else
            rpt = New rptFlightSummWithOptions()
        End If
        Dim ds As New DataSet
        ' Adding one day to EndDate and using < takes in every time on the last day. For 1 to 31
        ' March, that means 1 March 00:00 up to, but not including, 1 April.
        ExecParams("SELECT * FROM tblFlightLogPPC WHERE dteDate >= ? AND dteDate < ? ORDER BY dteDate, EventID", _
            New Object() {frmPick.StartDate.Date, frmPick.EndDate.Date.AddDays(1)}, ds.Tables.Add("tblFlightLogPPC"))
        ' Each table is added under its name, so the report finds it by name. tblAnnualTotals is
        ' added only when the initial times were chosen.
        If frmPick.IncludeInitial Then ExecParams("SELECT * FROM tblAnnualTotals", New Object() {}, ds.Tables.Add("tblAnnualTotals"))
        rpt.SetDataSource(ds)
        ' rptATP has no parameters.
        If Not TypeOf rpt Is rptATP Then
            Dim prefs As DataClasses.TimeDisplayPrefs = TimeDispFormats()
            ' The three display formats are passed as their Integer values.
            rpt.SetParameterValue("prmBlockFormat", CInt(prefs.Block))
            rpt.SetParameterValue("prmFlightFormat", CInt(prefs.Flight))
            rpt.SetParameterValue("prmSubCatFormat", CInt(prefs.SubCat))
        End If
        If fileName = "" Then
            ' Prints one copy without collation, and the 0 to 0 page range prints every page.
            rpt.PrintToPrinter(1, False, 0, 0)
        Else
            rpt.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.Excel, fileName)
        End If
        rpt.Dispose()
    End Sub

End Class
