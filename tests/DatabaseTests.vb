Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

' The logbook's database file, made by CreateNewDatabase.MakeNewDB. The module is Friend, so it is
' called through reflection; what it wrote is read back straight from the file.
Public Class DatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' The assembly is loaded by name once for the class, and every test reaches into it by
    ''' reflection because the module under test is Friend.
    ''' </summary>
    Private Shared ReadOnly Program As Assembly = Assembly.Load("QuabeTor")
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets an unused folder. MakeNewDB
    ''' therefore also has to create the missing Data subfolder under it.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "quabetor-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly File As String = Path.Combine(Folder, "Data", "Log Book.mdb")

    ''' <summary>
    ''' Deletes the whole temporary folder, including the database, after each test. If MakeNewDB
    ''' never created the folder, nothing is deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
    End Sub

    Private Function MakeNewDB() As Boolean
        ' Nothing is passed as the target because module members are Shared. The file path is the
        ' only argument, and the Object result is converted with CBool.
        Return CBool(Program.GetType("QuabeTor.CreateNewDatabase").GetMethod("MakeNewDB").Invoke(Nothing, {File}))
    End Function

    ''' <summary>
    ''' Each query opens and disposes its own connection, so no connection stays open on the file
    ''' between MakeNewDB and the checks. ExecuteScalar returns the first column of the first row.
    ''' </summary>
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
        ' The second call finds the file already there, which checks that an old logbook is
        ' replaced without an error.
        Assert.True(MakeNewDB())
        ' No message box was shown by either call.
        Assert.Empty(Dialogs.Seen)
        ' The seeded dates are expected as today's UTC date at midnight, in this text form.
        Dim today = Date.UtcNow.ToString("yyyy-MM-dd") & " 00:00:00"
        ' group_concat over the ordered subquery gives one space-separated string, so the check
        ' fails on any missing or extra table, not just a missing one.
        Assert.Equal("tblAcftType tblAnnualTotals tblAuxFLightTime tblCurrencyInfo tblEventAcc tblEventInfo tblEventType tblFlightLogPPC tblICAO tblOPRData tblPeriodName tblUserPref",
                     Stored("SELECT group_concat(name, ' ') FROM (SELECT name FROM sqlite_master WHERE type = 'table' ORDER BY name)"))
        Assert.Equal("C-5 Galaxy|Lockheed|-1|-1|0|0|1", Stored("SELECT txtLongAcftName || '|' || txtActMaker || '|' || booHeavy || '|' || booMilitary || '|' || booTurboProp || '|' || booFighter || '|' || intSeatConfig FROM tblAcftType WHERE AcftTypeName = 'C-5'"))
        Assert.Equal("KDOV|" & today & "|Dover AFB", Stored("SELECT ICAO || '|' || DateLast || '|' || AirportName FROM tblICAO"))
        ' Each event type shows its ID, its name and its count of seeded events: 3 takeoff, 6
        ' inflight, 16 approach and 4 landing events.
        Assert.Equal("0:Takeoff:3 1:Inflight:6 2:Approach:16 3:Landing:4", Stored("SELECT group_concat(x, ' ') FROM (SELECT EventTypeID || ':' || EventTypeName || ':' || (SELECT count(*) FROM tblEventInfo WHERE EventType = EventTypeID) AS x FROM tblEventType ORDER BY EventTypeID)"))
        ' Twenty preference rows in all, with two of them sampled by PrefID.
        Assert.Equal("20|Dual Rec'vd:|24-Hour>8+01?100100", Stored("SELECT count(*) || '|' || (SELECT PrefText FROM tblUserPref WHERE PrefID = 3) || '|' || (SELECT PrefText FROM tblUserPref WHERE PrefID = 9) FROM tblUserPref"))
        ' The single seed flight is EventID 1, dated today, with every flag 0.
        Assert.Equal("1|" & today & "|0|0|0|0|0", Stored("SELECT EventID || '|' || dteDate || '|' || booCommander || '|' || booDeadhead || '|' || booSIC || '|' || Sim || '|' || Training FROM tblFlightLogPPC"))
        Assert.Equal(6L, Stored("SELECT count(*) FROM tblPeriodName"))
    End Sub
End Class
