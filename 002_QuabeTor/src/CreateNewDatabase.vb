Imports System.IO

Module CreateNewDatabase
	''' <summary>
	''' Builds a new Jet database at sDatabasePath with its tables and default rows, replacing any
	''' file already there. It returns True only when every step succeeded. Failures inside the Try
	''' blocks show a message box and return False. sDatabasePath is untyped, so it is cast to
	''' String wherever a String is required.
	''' </summary>
	Public Function MakeNewDB(ByVal sDatabasePath) As Boolean
		'Create new ACCESS database
		Dim oCat As New ADOX.Catalog		'Declares and creates the new catalog
		Dim oCmd As ADODB.Command
		Dim adoCon As ADODB.Connection
		' tableName names the table being built, only so the error message can report where it
		' failed. Set it before each new CREATE TABLE, or a failure is blamed on the previous table.
		Dim tableName As String		'Holds table name
		Dim db_dir As System.IO.DirectoryInfo
		Dim extracted_dirname As String
		
		'First, need to delete the file if it already exists
		If (File.Exists(CType(sDatabasePath, String)) = True) Then
			' File.Delete throws on a read-only file, so the attributes are reset to Normal before
			' deleting.
			File.SetAttributes(CType(sDatabasePath, String), FileAttributes.Normal)
			System.IO.File.Delete(CType(sDatabasePath, String))
		End If
		
		'First, check to see if the Directory exists.  It it doesn't, create it
		extracted_dirname = System.IO.Path.GetDirectoryName(CType(sDatabasePath, String)) 
		db_dir = New System.IO.DirectoryInfo(extracted_dirname)
		' Catalog.Create does not create missing folders, so the folder must exist first.
		If db_dir.Exists = False Then db_dir.Create

		Try
			' The file must not exist, because Catalog.Create fails on an existing file. That is
			' why it is deleted first. Engine Type=5 selects the Jet 4.0 (Access 2000) file
			' format.
			oCat.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sDatabasePath & ";Jet OLEDB:Engine Type=5")
			Console.WriteLine("Database Created Successfully")
		Catch p As Exception
			MsgBox(p.Message, MsgBoxStyle.Critical, "Database Create Error")
			' The old file was already deleted above, so a failure here leaves no database at the
			' path at all.
			MakeNewDB = False
			Exit Function
		Finally
			oCat = Nothing
		End Try
		
		Dim sSQL As String
		
		'Now that the file exists, open an adoConn on it and add the tables.
		
		oCmd = New ADODB.Command
		
		adoCon = New ADODB.Connection
		
		Try
			' The path is wrapped in double quotes inside the connection string, so spaces or
			' semicolons in it are not read as separators.
			adoCon.Open("Provider=""Microsoft.Jet.OLEDB.4.0"";Data Source=""" & sDatabasePath & """")
			
			' Every statement below goes through this one command on this one connection.
			oCmd.ActiveConnection = adoCon
			
			'Start a string to use for SQL statements.
			'This is a single long string.  We add it in chunks because the line
			'gets too long to read.  It is CASE INSENSITIVE.
			
			tableName = "tblAcftType"
			'AcftTypeID  - Key into aircraft type
			'booHeavy - Mission Profile Info.
			'booMultiEngine - Mission Profile Info.
			'booTurbine - Mission Profile Info.
			'booHighPerformance - Mission Profile Info.
			'booTurboProp - Mission Profile Info.
			'booRetractable - Mission Profile Info.
			'booMilitary - Mission Profile Info.
			'booFighter - Mission Profile Info.
			'txtLongAcftName - Aircraft long name
			'txtActMaker - Actual Aircraft maker
			'intSeatConfig - Seat Configuration
			sSQL = "CREATE TABLE tblAcftType("
			' No key is an autonumber. Every INSERT supplies its own ID, and reusing an ID makes
			' the INSERT fail on the primary key.
			sSQL = sSQL & "AcftTypeID int Primary Key NOT NULL, "
			sSQL = sSQL & "AcftTypeName Varchar(25), "
			sSQL = sSQL & "booHeavy bit, "
			sSQL = sSQL & "booMultiEngine bit, "
			sSQL = sSQL & "booTurbine bit, "
			sSQL = sSQL & "booHighPerformance bit, "
			sSQL = sSQL & "booTurboProp bit, "
			sSQL = sSQL & "booRetractable bit, "
			sSQL = sSQL & "booMilitary bit, "
			sSQL = sSQL & "booFighter bit, "
			sSQL = sSQL & "txtLongAcftName Varchar(50), "
			sSQL = sSQL & "txtActMaker Varchar(50), "
			sSQL = sSQL & "intSeatConfig smallint)"
			
			'Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			' The six True values map in order to booHeavy, booMultiEngine, booTurbine,
			' booHighPerformance, booRetractable and booMilitary. booTurboProp and booFighter are
			' not listed, so they stay Null. Doubled quotes inside the VB string give Jet
			' double-quoted text literals. A value that itself contains a double quote would end
			' the literal early.
			sSQL = "INSERT INTO tblAcftType ( AcftTypeID, AcftTypeName, booHeavy, booMultiEngine, booTurbine, booHighPerformance, booRetractable, booMilitary, txtLongAcftName, txtActMaker, intSeatConfig ) " & "Values " & " ( 1, " & """C-5""" & ", True, True, True, True, True, True, " & """C-5 Galaxy""" & ", " & """Lockheed""" & ", " & 1 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()

			tableName = "tblAnnualTotals"
			sSQL = "CREATE TABLE tblAnnualTotals("
			sSQL = sSQL & "AnnTotalID int Primary Key NOT NULL, "
			sSQL = sSQL & "intYear int, "
			' This column and the SubCat columns are declared int despite any dbl prefix, so they
			' hold whole numbers only.
			sSQL = sSQL & "dblYTDTotals int, "
			sSQL = sSQL & "SubCat1 int, "
			sSQL = sSQL & "SubCat2 int, "
			sSQL = sSQL & "SubCat3 int, "
			sSQL = sSQL & "SubCat4 int, "
			sSQL = sSQL & "SubCat5 int, "
			sSQL = sSQL & "SubCat6 int, "
			sSQL = sSQL & "SubCat7 int, "
			sSQL = sSQL & "SubCat8 int, "
			sSQL = sSQL & "SubCat9 int, "
			sSQL = sSQL & "SubCat10 int, "
			sSQL = sSQL & "SubCat11 int, "
			sSQL = sSQL & "SubCat12 int, "
			sSQL = sSQL & "SubCat13 int, "
			sSQL = sSQL & "SubCat14 int, "
			sSQL = sSQL & "SubCat15 int, "
			sSQL = sSQL & "SubCat16 int, "
			sSQL = sSQL & "SubCat17 int, "
			sSQL = sSQL & "SubCat18 int, "
			sSQL = sSQL & "SubCat19 int, "
			sSQL = sSQL & "SubCat20 int, "
			sSQL = sSQL & "CheckArray Varchar(50))"
			
			'Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			tableName = "tblAuxFLightTime"
			'AuxFlightTimeID
			'EventID - foreign in event table
			'dblXCountry
			'dblSolo
			'dblFormation
			'dblEvaluatorTime
			'dblOtherTime
			'dblIPTime
			'dblPrimaryTime
			'dblSecondaryTime
			'dblSimIFR
			'dblDualReceived
			'dblSimular
			'dblCustom01
			'dblCustom02
			sSQL = "CREATE TABLE tblAuxFLightTime("
			sSQL = sSQL & "AuxFlightTimeID int Primary Key NOT NULL, "
			sSQL = sSQL & "EventID int, "		'Key into master flight log table
			' The time columns in this table are int as well, so they store whole numbers only.
			sSQL = sSQL & "dblXCountry int, "
			sSQL = sSQL & "dblSolo int, "
			sSQL = sSQL & "dblFormation int, "
			sSQL = sSQL & "dblEvaluatorTime int, "
			sSQL = sSQL & "dblOtherTime int, "
			sSQL = sSQL & "dblIPTime int, "
			sSQL = sSQL & "dblPrimaryTime int, "
			sSQL = sSQL & "dblSecondaryTime int, "
			sSQL = sSQL & "dblSimIFR int, "
			sSQL = sSQL & "dblDualReceived int, "
			sSQL = sSQL & "dblSimular int, "
			sSQL = sSQL & "dblCustom01 int, "
			sSQL = sSQL & "dblCustom02 int)"
			
			'  Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()

			tableName = "tblCurrencyInfo"
			'CurrencyInfoID
			'EventInfoID - tie to acft type
			'intAcftType
			'NumOfPdsBasic
			'PeriodBasic
			'FreqBasic
			'NumOfPdsExtnd
			'PeriodExtended
			'FreqExtended
			sSQL = "CREATE TABLE tblCurrencyInfo("
			sSQL = sSQL & "CurrencyInfoID int Primary Key NOT NULL, "
			sSQL = sSQL & "EventInfoID int, "
			sSQL = sSQL & "intAcftType int, "
			sSQL = sSQL & "NumOfPdsBasic int, "
			sSQL = sSQL & "PeriodBasic int, "
			sSQL = sSQL & "FreqBasic int, "
			sSQL = sSQL & "NumOfPdsExtnd int, "
			sSQL = sSQL & "PeriodExtended int, "
			sSQL = sSQL & "FreqExtended int)"
			
			'  Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()

			tableName = "tblEventAcc"
			'EvenAccID - Used for local indexing
			'LogEventID - Connects to Parent Event Flight Log Event Table
			'EventInfoID - Connects to Event Source Document on Erroneous Data
			'NumAcc - Number of EventInfoID Performed
			'DayOrNt - 1= Night, 0=Day
			'Seat - 1=Pass Seat, 0=Pilot Seat
			sSQL = "CREATE TABLE tblEventAcc("
			sSQL = sSQL & "EvenAccID int Primary Key NOT NULL, "
			sSQL = sSQL & "LogEventID int, "		'Key into master flight log table
			sSQL = sSQL & "EventInfoID int, "
			sSQL = sSQL & "NumAcc smallint, "
			sSQL = sSQL & "DayOrNt bit, "
			sSQL = sSQL & "Seat smallint)"
			
			'Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			tableName = "tblEventInfo"
			'EventInfoID - UNIQUE ID for this record.  Used for secondary key into this table
			'EventName - Short format event name
			'LongName - Long name for printout
			'EventType - Event Type - 0=TakeOff, 1=Flight, 2=Approachd, 3=Landing
			sSQL = "CREATE TABLE tblEventInfo("
			sSQL = sSQL & "EventInfoID int Primary Key NOT NULL, "
			sSQL = sSQL & "EventName Varchar(50), "
			sSQL = sSQL & "LongName Varchar(50), "
			sSQL = sSQL & "EventType int)"

			'Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			' EventTypes members are concatenated as their numeric values. tblEventType below
			' holds IDs 0 to 3 named Takeoff, Inflight, Approach and Landing, so the enum and
			' those rows must stay in step.
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 1, " & """Visual""" & ", " & """Visual Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 2, " & """ILS""" & ", " & """ILS Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 3, " & """LOC""" & ", " & """Localizer Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 4, " & """LOC(BC)""" & ", " & """Back Course Localizer Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 5, " & """CAT II ILS""" & ", " & """Category II ILS Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 6, " & """CAT III ILS""" & ", " & """Category III ILS Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 7, " & """VOR""" & ", " & """VOR Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 8, " & """NDB""" & ", " & """NDB Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 9, " & """GPS""" & ", " & """GPS Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 10, " & """ASR""" & ", " & """ASR Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 11, " & """PAR""" & ", " & """PAR Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 12, " & """TAC""" & ", " & """TAC Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 13, " & """LDA""" & ", " & """LDA Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 14, " & """MLS""" & ", " & """MLS Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 15, " & """Overhead""" & ", " & """Overhead Pattern""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 16, " & """Rndm Steep""" & ", " & """Random Steep Approach""" & ", " & EventTypes.Approach00 & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 17, " & """TakeOff""" & ", " & """Normal Take Off""" & ", " & EventTypes.Takeoff & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 18, " & """EngOut TakeOff""" & ", " & """Engine Out Take Off""" & ", " & EventTypes.Takeoff & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 19, " & """LowVis TakeOff""" & ", " & """LowVis Take Off""" & ", " & EventTypes.Takeoff & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 20, " & """G/A""" & ", " & """Normal Go Around""" & ", " & EventTypes.Inflight & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 21, " & """EngOut G/A""" & ", " & """Engine Out Normal Go Around""" & ", " & EventTypes.Inflight & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 22, " & """A/R Light""" & ", " & """Air Refuel Lightweight""" & ", " & EventTypes.Inflight & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 23, " & """A/R Heavy""" & ", " & """Air Refuel Heavyweight""" & ", " & EventTypes.Inflight & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 24, " & """A/R AutoOff""" & ", " & """Air Refuel Autopilot Off""" & ", " & EventTypes.Inflight & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 25, " & """A/R BreakAway""" & ", " & """Air Refuel BreakAway""" & ", " & EventTypes.Inflight & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 26, " & """Landing""" & ", " & """Normal Landing""" & ", " & EventTypes.Landing & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 27, " & """EngOut Landing""" & ", " & """Engine Out Landing""" & ", " & EventTypes.Landing & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 28, " & """PartFlap Land""" & ", " & """Partial Flap Landing""" & ", " & EventTypes.Landing & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventInfo ( EventInfoID, EventName, LongName, EventType ) Values " & " ( 29, " & """NoFlap Land""" & ", " & """No Flap Landing""" & ", " & EventTypes.Landing & ")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			tableName = "tblEventType"
			'EventTypeID - ID for this event type
			'EventTypeName - Event type name
			sSQL = "CREATE TABLE tblEventType("
			sSQL = sSQL & "EventTypeID int Primary Key NOT NULL, "
			sSQL = sSQL & "EventTypeName Varchar(50))"
			
			'Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()
			' These IDs start at 0, unlike the other seeded tables, which start at 1.
			sSQL = "INSERT INTO tblEventType ( EventTypeID, EventTypeName ) Values " & " ( 0, ""Takeoff"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventType ( EventTypeID, EventTypeName ) Values " & " ( 1, ""Inflight"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventType ( EventTypeID, EventTypeName ) Values " & " ( 2, ""Approach"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			sSQL = "INSERT INTO tblEventType ( EventTypeID, EventTypeName ) Values " & " ( 3, ""Landing"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			tableName = "tblFlightLogPPC"
			sSQL = "CREATE TABLE tblFlightLogPPC("
			sSQL = sSQL & "EventID int Primary Key NOT NULL, "
			sSQL = sSQL & "dteDate datetime, "
			sSQL = sSQL & "intFrom int, "
			sSQL = sSQL & "intTo int, "
			sSQL = sSQL & "strTail Varchar(10), "
			sSQL = sSQL & "intType int, "
			sSQL = sSQL & "dteOut datetime, "
			sSQL = sSQL & "dteOff datetime, "
			sSQL = sSQL & "dteOn datetime, "
			sSQL = sSQL & "dteIn datetime, "
			sSQL = sSQL & "Block int, "
			sSQL = sSQL & "Flight int, "
			sSQL = sSQL & "Night int, "
			sSQL = sSQL & "IFR int, "
			sSQL = sSQL & "booCommander bit, "
			sSQL = sSQL & "memCrew text, "
			sSQL = sSQL & "Notes text, "
			sSQL = sSQL & "booDeadhead bit, "
			sSQL = sSQL & "booSIC bit, "
			sSQL = sSQL & "txtFlightNumber Varchar(50), "
			sSQL = sSQL & "Sim bit, "
			sSQL = sSQL & "Training bit)"
			
			'Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			' A fixed en-US culture keeps the month abbreviation in English whatever the machine
			' culture is, so the #...# date literal stays in a form Jet parses.
			Dim myProvider As IFormatProvider
			myProvider = New System.Globalization.CultureInfo("en-US")
			' The date is day, three-letter month and four-digit year, taken from UtcNow. Near
			' midnight it can differ from the local date. Only these five columns are set, and the
			' others are left Null.
			sSQL = "INSERT INTO tblFlightLogPPC ( EventID, dteDate, booCommander, booDeadhead, booSIC ) Values " & " ( 1, #" & System.DateTime.UtcNow.ToString("dd MMM yyyy", myProvider) & "#, 0, 0, 0 )"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			tableName = "tblICAO"
			sSQL = "CREATE TABLE tblICAO("
			sSQL = sSQL & "ICAOID int Primary Key NOT NULL, "
			sSQL = sSQL & "ICAO Varchar(6), "
			sSQL = sSQL & "DateLast datetime, "
			sSQL = sSQL & "AirportName Varchar(50), "
			sSQL = sSQL & "LatLong Varchar(50))"
			
			'Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			' The same culture and format are used as in the flight-log row above. DateLast is the
			' only date column here.
			sSQL = "INSERT INTO tblICAO ( ICAOID, ICAO, DateLast, AirportName, LatLong) Values " & " ( 1, " & """KDOV""" & ", #" & System.DateTime.UtcNow.ToString("dd MMM yyyy", myProvider) & "#, " & """Dover AFB""" & ", " & """XXX""" & " )"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			tableName = "tblOPRData"
			sSQL = "CREATE TABLE tblOPRData("
			sSQL = sSQL & "OPRInfoID int Primary Key NOT NULL, "
			sSQL = sSQL & "EventID int, "
			sSQL = sSQL & "dblPAX int, "
			sSQL = sSQL & "dblCargo int)"
			
			'Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			tableName = "tblPeriodName"
			'PeriodID - Int ID
			'NickName - Short name like Day for Day
			'Name - DaySingular
			'LongName - DayPlural
			sSQL = "CREATE TABLE tblPeriodName("
			sSQL = sSQL & "PeriodID int Primary Key NOT NULL, "
			sSQL = sSQL & "NickName Varchar(50), "
			sSQL = sSQL & "Name Varchar(50), "
			sSQL = sSQL & "LongName Varchar(50))"
			'Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			' Only NickName and Name are given, so LongName stays Null in every default period
			' row.
			sSQL = "INSERT INTO tblPeriodName ( PeriodID, NickName, Name ) Values " & " ( 1, ""Day"", ""Day"" )"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblPeriodName ( PeriodID, NickName, Name ) Values " & " ( 2, ""Wk"", ""Week"" )"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblPeriodName ( PeriodID, NickName, Name ) Values " & " ( 3, ""Mo"", ""Month"" )"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblPeriodName ( PeriodID, NickName, Name ) Values " & " ( 4, ""Qtr"", ""Quarter"" )"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblPeriodName ( PeriodID, NickName, Name ) Values " & " ( 5, ""Yr"", ""Year"" )"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblPeriodName ( PeriodID, NickName, Name ) Values " & " ( 6, ""Hlf"", ""Half"" )"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			tableName = "tblUserPref"
			'PrefID - Int ID for this string
			'PrefText - String for User Preferences
			sSQL = "CREATE TABLE tblUserPref("
			sSQL = sSQL & "PrefID int Primary Key NOT NULL, "
			sSQL = sSQL & "PrefText text)"
			'Now that the SQL command string is set, pass it to the adoConnection as a command.
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			' IDs 1 to 8 are label strings ending in a colon. IDs 9 to 20 hold fixed strings that
			' are stored exactly as written.
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 1, ""X-Country:"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 2, ""Solo:"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 3, ""Dual Rec'vd:"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 4, ""Sim IFR:"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 5, ""Formation:"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 6, ""Simulator:"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 7, ""Custom 1:"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 8, ""Custom 2:"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 9, ""24-Hour>8+01?100100"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 10, ""7-Day>30+01?100100"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 11, ""1-Month>100+01?100100"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 12, ""1-Year>1000+11?100100"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 13, ""30-Day>125+00?010010"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 14, ""60-Day>175+00?010010"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 15, ""90-Day>330+01?010010"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 16, ""1-Year>1000+11?010010"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 17, ""24-Hour>8+01?100100"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 18, ""7-Day>7+01?100100"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 19, ""28-Day>28+01?100100"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
			sSQL = "INSERT INTO tblUserPref ( PrefID, PrefText ) Values " & " ( 20, ""365-Day>1000+01?100100"")"
			oCmd.CommandText = sSQL
			oCmd.Execute()
			
		Catch p As Exception
			' Each Execute commits at once and there is no transaction. After a failure the file
			' keeps every table and row built before the one named by tableName.
			MsgBox(p.Message, MsgBoxStyle.Critical, "Initialize New Database Error in Table " & tableName)
			MakeNewDB = False
			Exit Function

		Finally
			' Finally also runs after the Exit Function in the Catch, so this cleanup happens on
			' both the success and the failure path.
			oCmd = Nothing
			oCat = Nothing
			If adoCon.State <> ADODB.ObjectStateEnum.adStateClosed Then adoCon.Close()
			adoCon = Nothing
			
		End Try
		
		' This line is reached only when both Try blocks finished without an exception.
		MakeNewDB = True
		
	End Function
End Module
