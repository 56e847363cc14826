Imports System.IO
Imports QuabeTor

''' <summary>
''' Drives the main window through registration, the save limit of an unregistered copy and the
''' date-range export; modal windows are answered by Driver, and message boxes are read back through
''' Dialogs.Seen.
''' </summary>
Public Class ActivationReportTests

    ' Clicks through the modal windows the code under test shows: the action given for a window's
    ' type name runs once, posted to that window; Shown lists the windows so handled.
    Private Class Driver
        Implements IDisposable
        Public ReadOnly Shown As New List(Of String)
        Private ReadOnly Steps As New Dictionary(Of String, Action(Of Form))
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread, so it keeps firing inside the message loop
        ''' of a modal window that the code under test has opened.
        ''' </summary>
        Private WithEvents Ticker As New Timer() With {.Interval = 50}

        ''' <summary>
        ''' The second window and action are optional, and name2 is stored only when act2 is given;
        ''' polling starts at once, before the test opens anything.
        ''' </summary>
        Public Sub New(name As String, act As Action(Of Form), Optional name2 As String = "", Optional act2 As Action(Of Form) = Nothing)
            Steps(name) = act
            If act2 IsNot Nothing Then Steps(name2) = act2
            Ticker.Start()
        End Sub

        Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
            ' ToList collects the matching visible windows before the loop removes their steps.
            ' BeginInvoke posts the action to the window's queue rather than running it inside
            ' this tick, and removing the step keeps a window that is still visible on the next
            ' tick from getting it twice.
            For Each w In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso Steps.ContainsKey(x.GetType().Name)).ToList()
                Shown.Add(w.GetType().Name)
                w.BeginInvoke(Steps(w.GetType().Name), w)
                Steps.Remove(w.GetType().Name)
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Ticker.Dispose()
        End Sub
    End Class

    ' Adds a flight on the given date through the program's own add and save.
    Private Shared Sub AddFlight(f As frmMain, day As Date)
        ' Makes a new row current, lets the program fill and show it, sets its date and saves it
        ' through UpdateRecord, which must report success.
        f.BindingContext(f.objdsNORTENEX, "tblFlightLogPPC").AddNew()
        f.MakeNewRecord()
        f.DisplayCurrentRecord()
        f.DateTimePicker1.Value = day
        Assert.True(NORTENEXFunctions.UpdateRecord(DataClasses.recType.NotNew))
    End Sub

    <Fact>
    Public Sub RefusedActivationLeavesTheProgramUnregistered()
        Dim made = NewLogbook()
        Try
            Using f = Start(made), d As New Driver("frmRegister", Sub(w)
                                                                      Dim r = CType(w, frmRegister)
                                                                      r.TextBox1.Text = "pilot@example.com"
                                                                      r.TextBox2.Text = "pilot@example.com"
                                                                      r.btnOK.PerformClick()
                                                                      r.Close()
                                                                  End Sub)
                ' A marker GUID and the current key are kept, so the asserts can show that a
                ' refused activation still replaces the GUID and stores the typed address but
                ' leaves the key alone.
                SetSetting("GUID", "before")
                Dim key = Setting("ActivationKeyCode")
                Dialogs.Answer()
                f.MenuItem20.PerformClick()
                Assert.Equal({"frmRegister"}, d.Shown)
                Assert.StartsWith("Activation Failure: Unable to Activate", Assert.Single(Dialogs.Seen))
                Assert.NotEqual("before", Setting("GUID"))
                Assert.Equal("pilot@example.com", Setting("UserEmail"))
                Assert.Equal(key, Setting("ActivationKeyCode"))
                Assert.False(f.bRegistered)
            End Using
        Finally
            File.Delete(made)
        End Try
    End Sub

    <Fact>
    Public Sub EmptyMismatchedOrMalformedEmailIsRefusedBeforeTheService()
        SetSetting("UserEmail", "")
        SetSetting("GUID", "before")
        ' Three refusals: both boxes empty, two different addresses, and an address with no at
        ' sign.
        For Each pair In {({"", ""}), ({"pilot@example.com", "other@example.com"}), ({"pilot", "pilot"})}
            Using r As New frmRegister()
                r.Show()
                r.TextBox1.Text = pair(0)
                r.TextBox2.Text = pair(1)
                Dialogs.Answer()
                r.btnOK.PerformClick()
                Application.DoEvents()
                ' No message box appears, at least one box carries an error text (the two texts
                ' are joined), and neither the GUID nor the stored address changes.
                Assert.Empty(Dialogs.Seen)
                Assert.NotEqual("", r.ErrorProvider1.GetError(r.TextBox1) & r.ErrorProvider1.GetError(r.TextBox2))
                Assert.Equal("before", Setting("GUID"))
                Assert.Equal("", Setting("UserEmail"))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub The36thRecordIsNotSavedUnregistered()
        Dim made = NewLogbook()
        Try
            Using f = Start(made)
                ' The new logbook starts with one flight (the final count and top EventID are both
                ' 35), so adding numbers 2 to 35 brings it to 35 rows.
                For i = 2 To 35
                    AddFlight(f, #1/1/2024#)
                Next
                f.BindingContext(f.objdsNORTENEX, "tblFlightLogPPC").AddNew()
                f.MakeNewRecord()
                f.DisplayCurrentRecord()
                Dialogs.Answer()
                ' The 36th save is refused with a single "Activation Required" message, and the
                ' table still holds 35 rows, the highest EventID being 35.
                Assert.False(NORTENEXFunctions.UpdateRecord(DataClasses.recType.NotNew))
                Assert.StartsWith("Activation Required: ", Assert.Single(Dialogs.Seen))
                Dim dt As New DataTable
                NORTENEXFunctions.ExecParams("SELECT Max(EventID), Count(*) FROM tblFlightLogPPC", New Object() {}, dt)
                Assert.Equal({35L, 35L}, {CLng(dt.Rows(0)(0)), CLng(dt.Rows(0)(1))})
            End Using
        Finally
            File.Delete(made)
        End Try
    End Sub

    <Fact>
    Public Sub ExportOfADateRangeHoldsExactlyItsFlights()
        Dim made = NewLogbook()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xls")
        Try
            Using f = Start(made)
                ' The logbook's first flight is moved to the day before the range; the three added
                ' flights fall on the range's first day, its last day and the day after, taking
                ' EventIDs 2, 3 and 4.
                f.DateTimePicker1.Value = #2/29/2024#
                Assert.True(NORTENEXFunctions.UpdateRecord(DataClasses.recType.NotNew))
                For Each day In {#3/1/2024#, #3/31/2024#, #4/1/2024#}
                    AddFlight(f, day)
                Next
                ' The picker is set to a range, given both ends, switched to export and confirmed;
                ' the file window that follows gets the temp path and Save.
                Using d As New Driver("frmPickDates", Sub(w)
                                                          Dim p = CType(w, frmPickDates)
                                                          p.RadioButton2.Checked = True
                                                          p.MonthCalendar1.SetDate(#3/1/2024#)
                                                          p.MonthCalendar2.SetDate(#3/31/2024#)
                                                          p.rdoExport.Checked = True
                                                          p.Button1.PerformClick()
                                                      End Sub, "DialogForm", FileAnswer(path, "Save"))
                    f.MenuItem13.PerformClick()
                    Assert.Equal({"frmPickDates", "DialogForm"}, d.Shown)
                End Using
            End Using
            Dim lines = File.ReadAllLines(path)
            Assert.Contains("prmBlockFormat=3", lines)
            ' Flight rows follow the line starting with "EventID" and a tab, up to the first blank
            ' line; each row's first tab-separated field is its EventID.
            Dim head = Array.FindIndex(lines, Function(l) l.StartsWith("EventID" & vbTab))
            Dim ids = lines.Skip(head + 1).TakeWhile(Function(l) l <> "").Select(Function(l) l.Split(vbTab(0))(0))
            ' Only 2 and 3 are expected: both ends of the range are included, and the day after is
            ' not.
            Assert.Equal({"2", "3"}, ids)
            ' A start date turns the initial totals off, so tblAnnualTotals is not given.
            Assert.DoesNotContain(lines, Function(l) l.StartsWith("AnnTotalID"))
        Finally
            File.Delete(made)
            File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub CancelInEitherWindowWritesNothing()
        Dim made = NewLogbook()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xls")
        Try
            Using f = Start(made)
                f.MenuItem10.PerformClick()
                ' Button2 ends the export inside the picker, so only frmPickDates is handled;
                ' Button1 goes on to the file window, which is cancelled.
                For Each button In {"Button2", "Button1"}
                    Using d As New Driver("frmPickDates", Sub(w)
                                                              Dim p = CType(w, frmPickDates)
                                                              p.rdoExport.Checked = True
                                                              CType(p.Controls.Find(button, True)(0), Button).PerformClick()
                                                          End Sub, "DialogForm", FileAnswer(path, "Cancel"))
                        f.MenuItem13.PerformClick()
                        Application.DoEvents()
                        Assert.Equal(If(button = "Button2", {"frmPickDates"}, {"frmPickDates", "DialogForm"}), d.Shown)
                        ' After either cancel, both the main window and the totals window must be
                        ' enabled again; And evaluates both sides.
                        Assert.True(f.Enabled And NORTENEXFunctions.My.frmTotals.Enabled)
                    End Using
                Next
                NORTENEXFunctions.My.frmTotals.Close()
                Assert.False(File.Exists(path))
            End Using
        Finally
            File.Delete(made)
            File.Delete(path)
        End Try
    End Sub
End Class
