Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

' The logbook's database file, made by CreateNewDatabase.MakeNewDB and used through
' DataFunctions.ExecSQL as the program's modules do. Both modules are Friend, so they are called
' through reflection; what they wrote is read back straight from the file.
Public Class DatabaseTests
    Implements IDisposable

    Private Shared ReadOnly Program As Assembly = Assembly.Load("QuabeTor")
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "quabetor-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly File As String = Path.Combine(Folder, "Data", "Log Book.mdb")

    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
    End Sub

    Private Function MakeNewDB() As Boolean
        Return CBool(Program.GetType("QuabeTor.CreateNewDatabase").GetMethod("MakeNewDB").Invoke(Nothing, {File}))
    End Function

    ' DataFunctions.ExecSQL(sql, n[, result]): the result's type picks the overload. Returns the
    ' arguments as the call left them: (1) is the count, (2) what was filled.
    Private Function ExecSQL(sql As String, ParamArray result As Object()) As Object()
        Program.GetType("QuabeTor.DataFunctions").GetField("sConnectString").SetValue(Nothing, "Provider=""Microsoft.Jet.OLEDB.4.0"";Data Source=""" & File & """")
        Dim args = New Object() {sql, 0}.Concat(result).ToArray()
        Dim types = args.Select(Function(a, i) If(i = 0, GetType(String), a.GetType().MakeByRefType())).ToArray()
        Program.GetType("QuabeTor.DataFunctions").GetMethod("ExecSQL", types).Invoke(Nothing, args)
        Return args
    End Function

    Private Function Stored(sql As String) As Object
        Using c As New SqliteConnection("Data Source=" & File)
            c.Open()
            Return New SqliteCommand(sql, c).ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub MakeNewDBBuildsTheLogbookInANewFolderAndReplacesAnOldOne()
        Dialogs.Answer()
        Assert.True(MakeNewDB())
        Assert.True(MakeNewDB())
        Assert.Empty(Dialogs.Seen)
        Dim today = Date.UtcNow.ToString("yyyy-MM-dd") & " 00:00:00"
        Assert.Equal("tblAcftType tblAnnualTotals tblAuxFLightTime tblCurrencyInfo tblEventAcc tblEventInfo tblEventType tblFlightLogPPC tblICAO tblOPRData tblPeriodName tblUserPref",
                     Stored("SELECT group_concat(name, ' ') FROM (SELECT name FROM sqlite_master WHERE type = 'table' ORDER BY name)"))
        Assert.Equal("C-5 Galaxy|Lockheed|-1|-1|0|0|1", Stored("SELECT txtLongAcftName || '|' || txtActMaker || '|' || booHeavy || '|' || booMilitary || '|' || booTurboProp || '|' || booFighter || '|' || intSeatConfig FROM tblAcftType WHERE AcftTypeName = 'C-5'"))
        Assert.Equal("KDOV|" & today & "|Dover AFB", Stored("SELECT ICAO || '|' || DateLast || '|' || AirportName FROM tblICAO"))
        Assert.Equal("0:Takeoff:3 1:Inflight:6 2:Approach:16 3:Landing:4", Stored("SELECT group_concat(x, ' ') FROM (SELECT EventTypeID || ':' || EventTypeName || ':' || (SELECT count(*) FROM tblEventInfo WHERE EventType = EventTypeID) AS x FROM tblEventType ORDER BY EventTypeID)"))
        Assert.Equal("20|Dual Rec'vd:|24-Hour>8+01?100100", Stored("SELECT count(*) || '|' || (SELECT PrefText FROM tblUserPref WHERE PrefID = 3) || '|' || (SELECT PrefText FROM tblUserPref WHERE PrefID = 9) FROM tblUserPref"))
        Assert.Equal("1|" & today & "|0|0|0|0|0", Stored("SELECT EventID || '|' || dteDate || '|' || booCommander || '|' || booDeadhead || '|' || booSIC || '|' || Sim || '|' || Training FROM tblFlightLogPPC"))
        Assert.Equal(6L, Stored("SELECT count(*) FROM tblPeriodName"))
    End Sub

    <Fact>
    Public Sub ExecSQLRunsTheJetSqlTheModulesSend()
        Dialogs.Answer()
        Assert.True(MakeNewDB())
        ExecSQL("INSERT INTO tblFlightLogPPC (EventID, dteDate, dteOut, booCommander, booSIC, Notes) VALUES (2, #15 Dec 2024#, #15 Dec 2024 13:45#, True, False, ""Wx """"bad"""", it's #5?"");")
        Assert.Equal(1, ExecSQL("UPDATE tblFlightLogPPC SET tblFlightLogPPC.strTail = ""abc"", tblFlightLogPPC.booDeadhead = True WHERE (((tblFlightLogPPC.EventID)=2))")(1))
        ExecSQL("INSERT INTO tblICAO(ICAOID, ICAO, DateLast) VALUES(2, ""KSFO"", """ & New Date(2024, 12, 15, 4, 44, 0) & """)")
        Assert.Equal("-1|-1|0|2024-12-15 13:45:00|2024-12-15 04:44:00", Stored("SELECT booCommander || '|' || booDeadhead || '|' || booSIC || '|' || dteOut || '|' || (SELECT DateLast FROM tblICAO WHERE ICAOID = 2) FROM tblFlightLogPPC WHERE EventID = 2"))

        Dim r = ExecSQL("SELECT * FROM(tblFlightLogPPC)WHERE (((tblFlightLogPPC.booCommander)=True) AND ((tblFlightLogPPC.booDeadhead)<>False) AND " &
                        "((tblFlightLogPPC.dteDate)>=#14 Dec 2024# And (tblFlightLogPPC.dteDate)<=#16 Dec 2024 23:59#) AND ((tblFlightLogPPC.strTail)=""ABC""));", New DataSet)
        Assert.Equal(1, r(1))
        Dim row = CType(r(2), DataSet).Tables(0).Rows(0)
        Assert.Equal(New Date(2024, 12, 15, 13, 45, 0), row("dteOut"))
        Assert.Equal(True, row("booCommander"))
        Assert.Equal(False, row("booSIC"))
        Assert.Equal(2, row("EventID"))
        Assert.Equal("Wx ""bad"", it's #5?", row("Notes"))
        r = ExecSQL("SELECT tblAcftType.intSeatConfig, tblAcftType.booTurboProp, tblICAO.DateLast FROM tblAcftType, tblICAO WHERE tblAcftType.booFighter = False AND tblICAO.ICAO = ""ksfo""", New DataTable)
        Assert.Equal({CObj(CShort(1)), False, New Date(2024, 12, 15, 4, 44, 0)}, CType(r(2), DataTable).Rows(0).ItemArray)

        Assert.Equal(1, ExecSQL("DELETE tblICAO.ICAO FROM tblICAO WHERE (((tblICAO.ICAO)=""KSFO""))")(1))
        Assert.Equal(1, ExecSQL("DELETE(tblAcftType.AcftTypeName) FROM(tblAcftType) WHERE (((tblAcftType.AcftTypeName)=""c-5""))")(1))
        Assert.Equal("1|0", Stored("SELECT count(*) || '|' || (SELECT count(*) FROM tblAcftType) FROM tblICAO"))
        Assert.Empty(Dialogs.Seen)

        ExecSQL("SELECT Nothing FROM tblNowhere", New DataSet)
        ExecSQL("SELECT * FROM tblICAO WHERE DateLast = #no date#", New DataTable)
        Assert.Equal(2, Dialogs.Seen.Count)
        Assert.All(Dialogs.Seen, Sub(s) Assert.StartsWith("Data Fill Error: ", s))
    End Sub
End Class
