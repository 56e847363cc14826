Imports System.IO
Imports Microsoft.Win32
Imports DataClasses


Partial Module NORTENEXFunctions


#Region "     Member Functions"

    ' Add the total of the other fields used for initials
    Public Function addOtherInitVals() As Integer
        ' The result is in minutes and counts only fields whose box is checked; with none checked
        ' it is 0.
        Dim itot As Integer = 0

        If frmUtil.cbO1.Checked Then   ' night
            itot += frmUtil.tbtONight.ValueMinutes
        End If

        If frmUtil.cbO2.Checked Then ' IFR
            itot += frmUtil.tbtOIFR.ValueMinutes
        End If

        If frmUtil.cbO3.Checked Then ' X-Country
            itot += frmUtil.tbtOXCountry.ValueMinutes
        End If

        If frmUtil.cbO4.Checked Then ' solo
            itot += frmUtil.tbtOSolo.ValueMinutes
        End If

        If frmUtil.cbO5.Checked Then ' Dual received
            itot += frmUtil.tbtODualR.ValueMinutes
        End If

        If frmUtil.cbO6.Checked Then ' SimIFR
            itot += frmUtil.tbtOSimIFR.ValueMinutes
        End If

        If frmUtil.cbO7.Checked Then
            itot += frmUtil.tbtOFormation.ValueMinutes
        End If

        If frmUtil.cbO8.Checked Then
            itot += frmUtil.tbtOSimulator.ValueMinutes
        End If

        If frmUtil.cbO9.Checked Then
            itot += frmUtil.tbtOCust01.ValueMinutes
        End If

        If frmUtil.cbO10.Checked Then
            itot += frmUtil.tbtOCust02.ValueMinutes
        End If

        If frmUtil.cbO11.Checked Then
            itot += frmUtil.tbtOPrimary.ValueMinutes
        End If

        If frmUtil.cbO12.Checked Then
            itot += frmUtil.tbtOSecondary.ValueMinutes
        End If

        If frmUtil.cbO13.Checked Then
            itot += frmUtil.tbtOInstructor.ValueMinutes
        End If

        If frmUtil.cbO14.Checked Then
            itot += frmUtil.tbtOEvaluator.ValueMinutes
        End If

        If frmUtil.cbO15.Checked Then
            itot += frmUtil.tbtOOther.ValueMinutes
        End If

        Return itot
    End Function

    'Gets user's preference for displaying time
    Public Function TimeDispFormats() As TimeDisplayPrefs
        Dim sTimeString As String
        Dim _UserPrefTimeDisplay As New TimeDisplayPrefs
        Dim rsTime As RegistryKey
        ' The key is created if missing, so a first run reads the default rather than failing.
        rsTime = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")

        sTimeString = CStr(rsTime.GetValue("TimePref", "1011"))
        rsTime.Close()

        ' TimePref holds four flags in order: flight, block, subcategory and initial times. "0"
        ' selects HHHmm; any other character, or a missing one in a short string, selects tenths.
        ' The default "1011" makes only block time HHHmm.
        If Mid(sTimeString, 1, 1) = "0" Then
            _UserPrefTimeDisplay.Flight = MyTimeFormat.HHHmm
        Else
            _UserPrefTimeDisplay.Flight = MyTimeFormat.HoursTenths
        End If

        If Mid(sTimeString, 2, 1) = "0" Then
            _UserPrefTimeDisplay.Block = MyTimeFormat.HHHmm
        Else
            _UserPrefTimeDisplay.Block = MyTimeFormat.HoursTenths
        End If

        If Mid(sTimeString, 3, 1) = "0" Then
            _UserPrefTimeDisplay.SubCat = MyTimeFormat.HHHmm
        Else
            _UserPrefTimeDisplay.SubCat = MyTimeFormat.HoursTenths
        End If

        If Mid(sTimeString, 4, 1) = "0" Then
            _UserPrefTimeDisplay.InitTimes = MyTimeFormat.HHHmm
        Else
            _UserPrefTimeDisplay.InitTimes = MyTimeFormat.HoursTenths
        End If

        Return _UserPrefTimeDisplay
    End Function

    Public Sub FixLegacyErrors()
        Dim lngRecCount As Integer
        '1. Remove Null Aux Time entries
        Dim sSQLString As String = "DELETE tblAuxFLightTime.EventID " & _
        "FROM tblAuxFLightTime " & _
        "WHERE (((tblAuxFLightTime.EventID) Is Null))"

        ' Rows with a Null EventID are deleted from both tables.
        ExecSQL(sSQLString, lngRecCount)

        '2. Remove Null OPR Entries
        sSQLString = "DELETE tblOPRData.EventID " & _
        " FROM tblOPRData" & _
        " WHERE (((tblOPRData.EventID) Is Null))"
        ExecSQL(sSQLString, lngRecCount)

    End Sub

    Public Function SetPathToDatabase(ByVal d As DBCreateStatus) As Boolean

        Dim dbPathKey As RegistryKey
        Dim DatabasePath As String

        Try

            'get computer's registry
            dbPathKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor\\DatabasePath")
            ' When no path is stored, the default is NORTENEX2.mdb in the program data folder.
            DatabasePath = CStr(dbPathKey.GetValue("DatabasePath", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Pocket Flight Log\Data\NORTENEX2.mdb"))

            'Set up the open database dialog
            frmMain.OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Pocket Flight Log\Data\"
            frmMain.OpenFileDialog1.Filter = "Access Database|*.mdb"
            frmMain.OpenFileDialog1.Title = "Please locate NORTENEX2.mdb"

            Select Case d
                ' An existing file at the stored path is kept; otherwise a new database is made
                ' under the default data folder.
                Case DBCreateStatus.NoShowDialogMakeNew  'using same name from last session, in case last makenew db failed and came back here
                    'this is for using the original datbase location/name without any subsequent error dialog manipulation
                    If Not File.Exists(DatabasePath) Then  ' no existing database, make new one
                        DatabasePath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Pocket Flight Log\Data\"
                        DatabasePath = MakeNewDBName(DatabasePath)
                        If Not CreateNewDatabase.MakeNewDB(DatabasePath) Then
                            Return False
                        End If
                    End If
                Case DBCreateStatus.ShowDialogExistingDB ' making new db msg dialog, after load to Par 20 version
                    If frmMain.OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return False
                    If frmMain.OpenFileDialog1.FileName <> "" Then
                        DatabasePath = frmMain.OpenFileDialog1.FileName
                    Else
                        Return False
                    End If
                Case DBCreateStatus.ShowDialogNewDB 'asking for db folder path for user specified new database
                    frmMain.FolderBrowserDialog1.Description = "Set Path to new Database"
                    frmMain.FolderBrowserDialog1.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Pocket Flight Log\Data\"
                    If frmMain.FolderBrowserDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        DatabasePath = frmMain.FolderBrowserDialog1.SelectedPath
                        'check for existing database and make new name if required
                        DatabasePath = MakeNewDBName(DatabasePath)
                        If Not CreateNewDatabase.MakeNewDB(DatabasePath) Then
                            Return False
                        End If
                    Else
                        Return False
                    End If

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Set Database Path Error")
            Return False
        End Try

        ' The chosen path is written back so the next session finds the same database.
        sMDBPath = DatabasePath
        dbPathKey.SetValue("DatabasePath", DatabasePath)

        'try to connect
        Try
            ' The quotes around the data source let the path contain spaces.
            sConnectString = "Provider=""Microsoft.Jet.OLEDB.4.0"";Data Source=""" & sMDBPath & """"

            ' Cleanup runs every time a path is set; rows already removed are not found again.
            FixLegacyErrors()
            frmMain.OleDbConnection1.ConnectionString = sConnectString
            frmMain.StatusBar1.Text = "Connected to: " & sMDBPath

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "FindPath Connect Error")
            Return False
        End Try

        Return True
    End Function

    Public Function MakeNewDBName(ByVal sDatabasePath As String) As String
        Dim newDbPath As String
        Dim DataPath As DirectoryInfo

        'make newname for database at same folderpath
        DataPath = New DirectoryInfo(sDatabasePath)
        ' A failed folder creation is reported, and a file name is still returned.
        If Not DataPath.Exists Then
            Try
                DataPath.Create()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "New File Path Create Error")
            End Try
        End If
        'then build name
        newDbPath = sDatabasePath & "\NORTENEX2.mdb"

        'check if name exits
        Dim i As Integer = 1
        Dim sNum As String
        ' The first free name wins: NORTENEX2.mdb, then NORTENEX2-001.mdb, NORTENEX2-002.mdb and so on. Numbers
        ' are padded to three digits, so 1000 and above have four.
        Do While File.Exists(newDbPath)  'new name
            sNum = i.ToString
            If Len(sNum) = 1 Then sNum = "00" & sNum
            If Len(sNum) = 2 Then sNum = "0" & sNum
            newDbPath = sDatabasePath & "\NORTENEX2-" & sNum & ".mdb"
            i = i + 1
        Loop

        Return newDbPath  'return unique name

    End Function


    Public Function UpdateRecord(ByVal RecType As recType) As Boolean
        Dim lngEventID As Integer

        ' Without activation, saving stops once the flight log table holds more than 35 rows; at
        ' exactly 35 the save still goes ahead.
        If Not frmMain.bRegistered AndAlso frmMain.objdsNORTENEX.tblFlightLogPPC.Rows.Count > 35 Then
            MsgBox("You must Activate NORTENEX DeskLog to enter more than 35 records.  " & vbNewLine & _
            "Please connect to the internet and then Click Help>Activate to continue adding records." & vbNewLine & _
            "If you have not purchased NORTENEX DeskLog, you may do so at www.evrotia.com", _
                MsgBoxStyle.OKOnly, _
                "Activation Required")
            Return False
        End If


        Try
            ' A non-numeric event ID ends the save without any message.
            lngEventID = CInt(frmMain.txtEventID.Text)
        Catch
            Return False
        End Try

        Try
            ' The four saves run in this order and stop at the first failure; saves already done
            ' are not undone here.
            If Not SaveFlightLog(lngEventID, RecType) Then
                Return False
            End If
            If Not SaveOPR(lngEventID) Then
                Return False
            End If
            If Not SaveAux(lngEventID) Then
                Return False
            End If
            If Not SaveEventsAcc(lngEventID) Then
                Return False
            End If

        Catch eo As Exception
            MessageBox.Show(eo.Message(), "Update Record Error")
            Return False
        End Try
        Return True
    End Function


    Public Sub UpdateCrewDuty(ByRef f As frmMain, ByVal intFDPMinutes As Integer)
        'this function updates the FDP of frmMain and frmCrewDuty
        Dim dtNextCrew As Date
        Dim dtNextDayPoint As Date
        Dim dtDayEnd As Date
        Dim iCrewTotal As Integer
        Dim iCrewResult As Integer
        Dim rowNumber As Short
        Dim iTempResult As Integer
        Dim AlertColor As Color
        Dim AlertOff As Color
        Dim FlightRow As DataRow

        ' Row 0 is read below, so an empty crew day table leaves the display as it is.
        If dsCrewDay.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        dtNextCrew = f.txtUTC.Text  'take next departure time entered
        ' f.txtUTC holds only a time, so the date starts at day 1, month 1, year 1. Adding the
        ' base month and year and then taking one off each, then the same with the base day, moves
        ' the entered time onto the TimeBase-shifted UTC date; the day comes last, so no month
        ' shortens it. Example: 14:30 with base day 15, month 6, year Y gives month 7, year Y+1,
        ' then the 1st of month 6 of year Y, then the 15th at 14:30.
        dtNextCrew = DateAdd(DateInterval.Month, _
            (DatePart(DateInterval.Month, DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow))), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Year, _
            (DatePart(DateInterval.Year, DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow))), dtNextCrew)
        'remove the base month and year of the entered time, then add the base day
        dtNextCrew = DateAdd(DateInterval.Month, -1, dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Year, -1, dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Day, _
            (DatePart(DateInterval.Day, DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow))), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Day, -1, dtNextCrew)

        'get start day
        dtNextDayPoint = CDate(dsCrewDay.Tables(0).Rows(0).Item(1))
        rowNumber = 0
        ' The first two rows are not flights: row 0 holds the duty start time and row 1 the day
        ' end. Flight rows from the third on keep minutes in item 0 and a time in item 1.
        For Each FlightRow In dsCrewDay.Tables(0).Rows
            rowNumber = CShort(rowNumber + 1)
            If rowNumber > 2 Then  'skipped rows
                iTempResult = DateDiff(DateInterval.Minute, dtNextCrew, CDate(FlightRow(1)))

                ' A flight time at or before the next departure contributes nothing; a later one
                ' is capped at the minutes between the next departure and that time.
                If iTempResult <= 0 Then
                    FlightRow(0) = 0    ' blank out time used for elapsed
                End If

                If FlightRow(0) > iTempResult And iTempResult > 0 Then
                    FlightRow(0) = iTempResult ' change (reduce) to new starting time elapsed
                End If
            End If
        Next

        'add up ratings to calc duty day end
        dtDayEnd = DateAdd(DateInterval.Minute, intFDPMinutes, dtNextDayPoint)
        iCrewTotal = 0
        ' This sums item 0 of every row, including the first two, not only the flight rows.
        For Each FlightRow In dsCrewDay.Tables(0).Rows
            iCrewTotal += MakeInt(FlightRow.Item(0))
        Next

        'calculate results
        iCrewResult = DateDiff("n", DateAdd(DateInterval.Minute, iCrewTotal, dtNextCrew), dtDayEnd)

        'setup display properties
        AlertColor = Color.Red
        AlertOff = SystemColors.Control

        'setup and display
        If iCrewResult < 0 Then
            f.tbtCrewDay.BackColor = AlertColor
            f.tbtCrewDay.ValueMinutes = 0 - iCrewResult
        Else
            f.tbtCrewDay.BackColor = AlertOff
            f.tbtCrewDay.ValueMinutes = iCrewResult
        End If

    End Sub

    Public Sub UpdateCrewDuty(ByRef f As frmCrewDuty)
        'This function keeps the crew duty form current
        'Form f gives you FDP, CDT, and FTAL, limits displays, and start of next duty day
        Dim dtNextDayPoint As Date
        Dim dtDayEnd As Date
        Dim iCrewTotal As Integer
        Dim iCrewResult As Integer
        Dim AlertColor As Color
        Dim AlertOff As Color
        Dim FlightRow As DataRow
        Dim rowNumber As Short
        Dim PTAL As New PeriodInfo
        Dim Rules As ALROLIOUserPrefRules

        ' This must run before the time aloft step, since it sets Rules by reference and the
        ' returned period feeds FFTIPTimeAloft.
        PTAL = findTimeAloft(f, Rules)

        Dim dtNextCrew As Date = f.txtUTC.Text  'take next departure time entered
        dtNextCrew = DateAdd(DateInterval.Month, _
            (DatePart(DateInterval.Month, DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow))), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Year, _
            (DatePart(DateInterval.Year, DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow))), dtNextCrew)
        'remove the base month and year of the entered time, then add the base day
        dtNextCrew = DateAdd(DateInterval.Month, -1, dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Year, -1, dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Day, _
            (DatePart(DateInterval.Day, DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow))), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Day, -1, dtNextCrew)

        'get start day
        dtNextDayPoint = f.dtpStart.Value
        ' Seconds are dropped so minute differences against the start time are whole minutes.
        dtNextDayPoint = DateAdd("s", -DatePart("s", dtNextDayPoint), dtNextDayPoint)
        ' Row 0 carries the duty start chosen on the form, which the frmMain overload reads as its
        ' start day.
        dsCrewDay.Tables(0).Rows(0).Item(1) = dtNextDayPoint
        rowNumber = 0
        'Adjust the time in the flights 10 days that are in the past and
        'calc time left in FTAL review then replaces the hours token with the 
        'amout of time to go in the ListView

        For Each FlightRow In dsCrewDay.Tables(0).Rows
            rowNumber = CShort(rowNumber + 1)
            If rowNumber > 2 Then  'skipped rows
                iCrewResult = DateDiff(DateInterval.Minute, dtNextCrew, CDate(FlightRow(1)))

                If iCrewResult <= 0 Then
                    FlightRow(0) = 0    ' blank out time used for elapsed
                    ' ListView items line up with the flight rows, so item index is the row number
                    ' less three.
                    f.ListView1.Items(rowNumber - 3).Text = "00:00"
                End If

                If FlightRow(0) > iCrewResult And iCrewResult > 0 Then
                    FlightRow(0) = iCrewResult ' change (reduce) to new starting time elapsed
                    f.ListView1.Items(rowNumber - 3).Text = _
                        Format(CDate((ConvertMinutesToFlighTimeString(iCrewResult))), "HH:mm")
                End If
            End If
        Next

        'add up ratings to calc duty day end
        Dim fdpex As DateTime = DateAdd(DateInterval.Minute, f.tbtFDPLimit.ValueMinutes, dtNextDayPoint)
        iCrewTotal = 0
        For Each FlightRow In dsCrewDay.Tables(0).Rows
            iCrewTotal += MakeInt(FlightRow.Item(0))
        Next

        'calculate results
        iCrewResult = DateDiff("n", DateAdd(DateInterval.Minute, iCrewTotal, dtNextCrew), fdpex)

        'setup display properties
        AlertColor = Color.Red
        AlertOff = SystemColors.Control

        'setup and display
        If iCrewResult < 0 Then
            f.tbtFDPLeft.BackColor = AlertColor
            f.tbtFDPLeft.ValueMinutes = 0 - iCrewResult
        Else
            f.tbtFDPLeft.BackColor = AlertOff
            f.tbtFDPLeft.ValueMinutes = iCrewResult
        End If

        'calculate results and display CDT value
        dtDayEnd = DateAdd(DateInterval.Minute, f.tbtCDTLimit.ValueMinutes, dtNextDayPoint)
        iCrewResult = DateDiff("n", DateAdd(DateInterval.Minute, iCrewTotal, dtNextCrew), dtDayEnd)

        'setup CDT display props
        If iCrewResult < 0 Then 'beyond the day end
            f.tbtCDTLeft.BackColor = AlertColor
            f.tbtCDTLeft.ValueMinutes = 0 - iCrewResult
        Else
            f.tbtCDTLeft.BackColor = AlertOff
            f.tbtCDTLeft.ValueMinutes = iCrewResult
        End If

        f.dtpDayEnd.Value = dtDayEnd
        'update the 'start time' field in the crewday dataset
        dsCrewDay.Tables(0).Rows(1).Item(1) = dtDayEnd

        'Calculate this and display the time alof review FTAL value
        If f.tbtTimeAloftLimit.Visible Then
            iCrewResult = f.tbtTimeAloftLimit.ValueMinutes - _
                FFTIPTimeAloft(PTAL, dtNextCrew, False, Rules)

            f.tbtTimeAloftLeft.ValueMinutes = iCrewResult
        End If
    End Sub

    Public Function findTimeAloft(ByRef f As frmCrewDuty, ByRef prefs As ALROLIOUserPrefRules) As DataClasses.PeriodInfo
        'This function exists because opening the rules database everytime you
        'switch to or from the duty tab is stupid.

        Dim alwaysCivil As Integer
        Dim PeriodToUse As Integer
        Dim rsTimeAloft As RegistryKey

        rsTimeAloft = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        If Not rsTimeAloft Is Nothing Then
            ' The default of 1 applies when the value is absent, as it does when the key cannot be
            ' opened.
            alwaysCivil = CInt(rsTimeAloft.GetValue("AlwaysCivil", "1"))
            rsTimeAloft.Close()
        Else
            alwaysCivil = 1
        End If

        ' AlwaysCivil 0 hides the time aloft controls and returns Nothing; 1 uses FAR121 rules
        ' with period 0; 2 uses User rules with period 8.
        Select Case alwaysCivil
            Case 0  'don't even show the PTAL thing
                f.Label2.Visible = False
                f.tbtTimeAloftLimit.Visible = False
                f.tbtTimeAloftLeft.Visible = False
                prefs = ALROLIOUserPrefRules.USMil
                Return Nothing
            Case 1 'always Civil
                prefs = ALROLIOUserPrefRules.FAR121
                PeriodToUse = 0   'if FAR121, then we use the first one in the rules table
                'special case for unrestricted PTAL
                f.Label2.Visible = True
                f.tbtTimeAloftLimit.Visible = True
                f.tbtTimeAloftLeft.Visible = True
            Case 2 'always User
                prefs = ALROLIOUserPrefRules.User
                PeriodToUse = 8
                'special case for unrestricted PTAL
                f.Label2.Visible = True
                f.tbtTimeAloftLimit.Visible = True
                f.tbtTimeAloftLeft.Visible = True
        End Select

        ' Go find the money!
        Dim sRuleName As String
        sRuleName = ""
        ' Twelve periods, indices 0 to 11, are created before LoadRules fills them, so PeriodToUse
        ' must stay within 0 to 11.
        Dim Period(11) As PeriodInfo
        Dim PeriodCount As Short
        For PeriodCount = 0 To 11
            Period(PeriodCount) = New PeriodInfo
        Next
        LoadRules(Period, False) ' look for any dirty dates and update necessary

        f.Label2.Visible = True
        f.tbtTimeAloftLimit.Visible = True
        f.tbtTimeAloftLeft.Visible = True
        ' Max is scaled by 60 into minutes, so 8.5 becomes 510.
        f.tbtTimeAloftLimit.ValueMinutes = CInt(Period(PeriodToUse).Max * 60)

        Return Period(PeriodToUse)
    End Function

    Public Sub SetupTimeListView()
    End Sub
#End Region

End Module
