Imports System.IO
Imports QuabeTor

' Flight records on the main window: enter, save, add, move, delete.
Public Class RecordTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own logbook, made by the program's first start.
    ''' </summary>
    Private ReadOnly Logbook As String = NewLogbook()
    Private ReadOnly f As frmMain

    Public Sub New()
        ' Removes the settings that tests in this class write, so a start never sees values left
        ' by an earlier test. DeleteValue with False ignores a value that is not there.
        For Each s In {"DefaultAC", "DefaultPIC", "ToIsFrom", "CrewCopy", "TimeInputStyle", "TimePref"}
            Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor").DeleteValue(s, False)
        Next
        ' The window is started only after the settings are cleared.
        f = Start(Logbook)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        File.Delete(Logbook)
    End Sub

    ' The seed flight made valid: KDOV to KDOV in the C-5, tail N1.
    Private Sub FillRequired()
        f.cboFrom.SelectedValue = 1
        f.cboTo.SelectedValue = 1
        f.cboType.SelectedValue = 1
        f.cboTail.Text = "N1"
    End Sub

    <Fact>
    Public Sub SavedRecordWithAllItsPartsIsShownWhenOpenedAgain()
        FillRequired()
        f.DateTimePicker1.Value = New Date(2024, 3, 5)
        ' TypeTime enters each time as typed text: 08:00 is 480 minutes, 08:15 is 495, 10:00 is
        ' 600 and 10:10 is 610.
        TypeTime(f.txtOut, "08:00")
        TypeTime(f.txtOff, "08:15")
        TypeTime(f.txtOn, "10:00")
        TypeTime(f.txtIn, "10:10")
        ' Category boxes are set through ValueMinutes directly.
        f.TextBoxTime6.ValueMinutes = 30
        f.TextBoxTime8.ValueMinutes = 100
        f.txtCrew.Text = "Smith, Jones"
        f.txtNotes.Text = "Local"
        f.txtFlightNumber.Text = "RCH123"
        ' Index 2 is stored, and after the restart it reads back as SIC.
        f.cboCommand.SelectedIndex = 2
        ' Passengers typed over the 0 that a fresh start shows, as one key, then the box is left.
        Dim pax = f.nPax.Controls.OfType(Of TextBox)().First()
        pax.SelectAll()
        TypeKeys(pax, "5")
        ' Leaving the up-down commits the typed text to its Value.
        Raise(f.nPax, "OnLostFocus", EventArgs.Empty)
        f.txtCargo.Text = "1200"
        Dialogs.Answer()
        ' Adds a takeoff event with the window's current day and seat choices, which reads back as
        ' "Day LftSeat TakeOff".
        f.cmdTOPlus.PerformClick()
        ' Goto saves the shown record, and it must do so without any message box.
        Press(f, f.btnGoto)
        Assert.Empty(Dialogs.Seen)
        ' Passengers are kept in tblOPRData, not in the flight table.
        Assert.Equal("5", Stored("SELECT dblPAX FROM tblOPRData"))
        ' The next flight shows its own 0, not the count typed on this one.
        Press(f, f.btnAdd1)
        Assert.Equal("0", f.nPax.Text)
        ' The first window is disposed so the next one reads everything back from the file.
        f.Dispose()
        Using g = Start(Logbook)
            Assert.Equal(New Date(2024, 3, 5), g.DateTimePicker1.Value.Date)
            Assert.Equal("KDOV", g.cboFrom.Text)
            Assert.Equal("C-5", g.cboType.Text)
            Assert.Equal("N1", g.cboTail.Text)
            Assert.Equal({480, 495, 600, 610}, {g.txtOut.ValueMinutes, g.txtOff.ValueMinutes, g.txtOn.ValueMinutes, g.txtIn.ValueMinutes})
            ' Block is In minus Out: 610 - 480 = 130.
            Assert.Equal(130, g.tbtBlock.ValueMinutes)
            Assert.Equal(30, g.TextBoxTime6.ValueMinutes)
            Assert.Equal(100, g.TextBoxTime8.ValueMinutes)
            ' -1 is what a time box that was never filled reads back as.
            Assert.Equal(-1, g.TextBoxTime9.ValueMinutes)
            Assert.Equal({"Smith, Jones", "Local", "RCH123", "SIC", "1200"}, {g.txtCrew.Text, g.txtNotes.Text, g.txtFlightNumber.Text, g.cboCommand.Text, g.txtCargo.Text})
            Assert.Equal(5D, g.nPax.Value)
            Assert.Equal("Day LftSeat TakeOff", g.ListView1.Items(0).SubItems(1).Text)
            ' The stored Flight is On minus Off: 600 - 495 = 105 minutes.
            Assert.Equal(105, CInt(Rows("SELECT Flight FROM tblFlightLogPPC").Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub AddGivesTheNextRecordWithTheDefaults()
        ' These defaults shape the new record. DefaultAC and DefaultPIC of 1 give C-5 and PIC,
        ' ToIsFrom makes From the last To, and CrewCopy carries the crew over.
        SetSetting("DefaultAC", "1")
        SetSetting("DefaultPIC", "1")
        SetSetting("ToIsFrom", "True")
        SetSetting("CrewCopy", "True")
        FillRequired()
        f.txtCrew.Text = "Smith"
        Press(f, f.btnAdd1)
        Assert.Equal("2 of  2", f.lblNavLocation.Text)
        Assert.Equal("2", f.txtEventID.Text)
        ' The new date is today in the program's time base, not the local date.
        Assert.Equal(Date.UtcNow.AddMinutes(NORTENEXFunctions.TimeBase).Date, f.DateTimePicker1.Value.Date)
        ' The tail is not carried over and must be typed again.
        Assert.Equal({"C-5", "PIC", "KDOV", "Smith", ""}, {f.cboType.Text, f.cboCommand.Text, f.cboFrom.Text, f.txtCrew.Text, f.cboTail.Text})
        ' Next on the last record adds one too.
        f.cboTo.SelectedValue = 1
        f.cboTail.Text = "N2"
        Press(f, f.btnNext)
        Assert.Equal("3 of  3", f.lblNavLocation.Text)
    End Sub

    <Fact>
    Public Sub MovesSaveTheShownRecordFirstAndDeleteRemovesIt()
        FillRequired()
        Press(f, f.btnAdd1)
        FillRequired()
        f.cboTail.Text = "N2"
        f.txtNotes.Text = "second"
        ' These changes to record 2 are still unsaved when First is pressed.
        f.nPax.Value = 7
        Press(f, f.btnFirst)
        ' First saved record 2, then showed record 1.
        Assert.Equal("1 of  2", f.lblNavLocation.Text)
        Assert.Equal("N1", f.cboTail.Text)
        Press(f, f.btnNext)
        Assert.Equal("second", f.txtNotes.Text)
        Press(f, f.btnBack)
        Assert.Equal("1", f.txtEventID.Text)
        Press(f, f.btnLast1)
        Assert.Equal("N2", f.cboTail.Text)
        ' The notes typed before First were stored under EventID 2.
        Assert.Equal("second", Rows("SELECT Notes FROM tblFlightLogPPC WHERE EventID = 2").Rows(0)(0))
        Press(f, f.btnDelete1)
        ' After the delete, the remaining record 1 is shown.
        Assert.Equal("1 of  1", f.lblNavLocation.Text)
        Assert.Equal("N1", f.cboTail.Text)
        Assert.Equal(1, Rows("SELECT EventID FROM tblFlightLogPPC").Rows.Count)
        ' The deleted flight's passengers stay stored under its EventID, which a new flight must not take.
        Press(f, f.btnAdd1)
        ' The new record gets 3, not 2, because EventID 2 still has its passenger row.
        Assert.Equal("3", f.txtEventID.Text)
        Assert.Equal(0D, f.nPax.Value)
        ' Passengers typed on a flight that is then deleted are not shown on the flight shown next.
        Dim pax = f.nPax.Controls.OfType(Of TextBox)().First()
        pax.SelectAll()
        ' The count is typed but the box is not left, so it is deleted before being committed.
        TypeKeys(pax, "4")
        Press(f, f.btnDelete1)
        Assert.Equal("0", f.nPax.Text)
    End Sub

    <Fact>
    Public Sub TimesGiveBlockAndFlightAndTheBlockBoxStandsAloneInBlockStyle()
        ' Out 23:30 and In 01:10 cross midnight: 30 + 70 = 100 minutes.
        TypeTime(f.txtOut, "23:30")
        TypeTime(f.txtIn, "01:10")
        Assert.Equal(100, f.tbtBlock.ValueMinutes)
        ' Off 23:40 and On 01:00 make 80 minutes, which the tenths display shows as 1.4.
        TypeTime(f.txtOff, "23:40")
        TypeTime(f.txtOn, "01:00")
        Assert.Equal("1.4", f.txtFlight.Text)
        ' The window is scaled by its font: Crew and Notes start clear of the time boxes' minute
        ' spinners, and keep their right edge when the block style widens them.
        Dim timesRight = {f.txtOut, f.txtOff, f.txtOn, f.txtIn}.Max(Function(t) f.GroupBox2.Left + t.Right)
        Assert.True(timesRight <= Math.Min(f.txtCrew.Left, f.txtNotes.Left))
        ' The right edges are captured before the style changes, so they can be compared after the
        ' widening.
        Dim rights = {f.lblCrew.Right, f.txtCrew.Right, f.lblNotes.Right, f.txtNotes.Right}
        SetSetting("TimeInputStyle", "2")
        ' Reapplies the style from the setting just written, and 2 turns on block style.
        NORTENEXFunctions.ConfigureTimeStyle()
        Assert.True(f.tbtBlock.Visible)
        Assert.False(f.txtOut.Visible)
        Assert.Equal(rights, {f.lblCrew.Right, f.txtCrew.Right, f.lblNotes.Right, f.txtNotes.Right})
        FillRequired()
        ' Out and In are cleared so Block is not derived from them, and the typed 75 minutes is
        ' what gets stored.
        TypeTime(f.txtOut, "")
        TypeTime(f.txtIn, "")
        f.tbtBlock.ValueMinutes = 75
        Press(f, f.btnGoto)
        Assert.Equal(75, CInt(Rows("SELECT Block FROM tblFlightLogPPC").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub AirportsTailAndTypeAreCheckedWhenLeft()
        f.cboFrom.Text = ""
        Leave(f.cboFrom)
        Assert.Equal("Departure location is required.", f.ErrorProvider1.GetError(f.cboFrom))
        f.cboFrom.SelectedValue = 1
        ' A lowercase code that is not in the list. Answering No to the new-airport question
        ' leaves the error in place.
        f.cboTo.Text = "ksea"
        Dialogs.Answer(DialogResult.No)
        Leave(f.cboTo)
        Assert.Equal("Destination location is required.", f.ErrorProvider1.GetError(f.cboTo))
        Dialogs.Answer(DialogResult.Yes)
        ' Yes adds the airport in upper case and puts it in both airport lists.
        Leave(f.cboTo)
        Assert.Equal("New Airport?: Add KSEA as a new airport?", Dialogs.Seen.Single())
        Assert.Equal("", f.ErrorProvider1.GetError(f.cboTo))
        Assert.Equal("KSEA", f.cboTo.Text)
        ' The selected value is the new row's ICAOID.
        Assert.Equal(f.cboTo.SelectedValue, Rows("SELECT ICAOID FROM tblICAO WHERE ICAO = 'KSEA'").Rows(0)(0))
        Assert.True(f.cboFrom.FindStringExact("KSEA") >= 0)
        f.cboType.SelectedValue = 1
        f.cboTail.Text = "N1"
        Press(f, f.btnGoto)
        ' The saved flight links both airports by ICAOID.
        Assert.Equal("KDOV|KSEA", Stored("SELECT a.ICAO, b.ICAO FROM tblFlightLogPPC, tblICAO a, tblICAO b WHERE a.ICAOID = intFrom AND b.ICAOID = intTo"))

        ' A single space counts as no tail.
        f.cboTail.Text = " "
        Leave(f.cboTail)
        Assert.Equal("Aircraft Tail Number Required", f.ErrorProvider1.GetError(f.cboTail))

        ' The new type's window leaves every open window usable.
        f.MenuItem9.PerformClick()
        ' Yes answers the new-type question that validating "c-17" raises.
        Dialogs.Answer(DialogResult.Yes)
        ' Registered before validation, because validation is what shows the type window.
        WhenShown(Of frmAcftType)(Sub(w)
                                      w.cboSeat.SelectedIndex = 2
                                      ' Turbine ticked after turboprop takes its place.
                                      w.chkTP.Checked = True : w.chkTurbine.Checked = True
                                      w.btnSave.PerformClick()
                                  End Sub)
        ' GotFocus and then Validating are raised in the order a real focus change would raise
        ' them.
        Raise(f.cboType, "OnGotFocus", EventArgs.Empty)
        f.cboType.Text = "c-17"
        Raise(f.cboType, "OnValidating", New ComponentModel.CancelEventArgs())
        Assert.Equal("C-17", f.cboType.Text)
        ' And evaluates both sides, so both windows must be enabled after the type window closed.
        Assert.True(f.Enabled And NORTENEXFunctions.My.frmSearch.Enabled)
        NORTENEXFunctions.My.frmSearch.Close()
        Assert.Equal(f.cboType.SelectedValue, Rows("SELECT AcftTypeID FROM tblAcftType WHERE AcftTypeName = 'C-17'").Rows(0)(0))
        ' Turbine is stored True and turboprop False, confirming that ticking Turbine unticked
        ' turboprop.
        Assert.Equal("True|False", Stored("SELECT booTurbine, booTurboProp FROM tblAcftType WHERE AcftTypeName = 'C-17'"))
        ' The seat button's text depends on the selected type: Front and Back for the new type,
        ' Left for C-5.
        Assert.Equal("Front", f.btnSeat.Text)
        f.btnSeat.PerformClick()
        Assert.Equal("Back", f.btnSeat.Text)
        f.cboType.SelectedValue = 1
        Assert.Equal("Left", f.btnSeat.Text)
    End Sub

    <Fact>
    Public Sub EventButtonsAddAndRemoveEventsAndNewNamesJoinTheirList()
        f.cboType.SelectedValue = 1
        ' Switches the day/night setting, which makes the event read Night below.
        f.btnDayNight.PerformClick()
        f.cboLand.Text = "Full Stop"
        ' Yes answers the new-event question; Single below shows it is asked once over both
        ' clicks.
        Dialogs.Answer(DialogResult.Yes)
        f.cmdLandPlus.PerformClick()
        f.cmdLandPlus.PerformClick()
        Assert.Equal("New Event?: Add Full Stop as a new Landing event?", Dialogs.Seen.Single())
        ' The second identical click raises the row's count to 2 instead of adding a row.
        Assert.Equal("2", f.ListView1.Items(0).Text)
        Assert.Equal("Night LftSeat Full Stop", f.ListView1.Items(0).SubItems(1).Text)
        ' 3 is the Landing event type in the seeded types.
        Assert.Equal(3, CInt(Rows("SELECT EventType FROM tblEventInfo WHERE EventName = 'Full Stop'").Rows(0)(0)))
        f.cboInflight.SelectedIndex = 0
        f.cmdInFltEventPlus.PerformClick()
        Assert.Equal(2, f.ListView1.Items.Count)
        f.ListView1.Items(0).Selected = True
        f.cmdEventMinus.PerformClick()
        f.cmdEventMinus.PerformClick()
        Assert.Equal(1, f.ListView1.Items.Count)
        f.cboTakeOff.Text = "Landing"
        f.cmdTOPlus.PerformClick()
        ' "Landing" already names a Landing event, so it is refused as a takeoff name.
        Assert.Equal("That Event is already a Landing Event, please choose another name.", f.ErrorProvider1.GetError(f.cboTakeOff))
    End Sub

    <Fact>
    Public Sub CategoryButtonsTakeTheBlockAndSplitsShareIt()
        ' Out 08:00 to In 10:00 gives a 120-minute block.
        TypeTime(f.txtOut, "08:00")
        TypeTime(f.txtIn, "10:00")
        ' Each category button fills its own box with the whole block.
        f.Button8.PerformClick()
        f.Button7.PerformClick()
        f.Button5.PerformClick()
        Assert.Equal({120, 120, 120}, {f.TextBoxTime6.ValueMinutes, f.TextBoxTime15.ValueMinutes, f.TextBoxTime5.ValueMinutes})
        ' A split count of 3 shares the 120 minutes three ways: 40 each.
        f.udSplitCount.Value = 3
        f.btnPSO.PerformClick()
        Assert.Equal({40, 40, 40}, {f.TextBoxTime1.ValueMinutes, f.TextBoxTime2.ValueMinutes, f.TextBoxTime5.ValueMinutes})
        f.udSplitCount.Value = 2
        ' With 2, PO shares the block between TextBoxTime1 and TextBoxTime5 at 60 each and sets
        ' TextBoxTime2 to 0.
        f.btnPO.PerformClick()
        Assert.Equal({60, 0, 60}, {f.TextBoxTime1.ValueMinutes, f.TextBoxTime2.ValueMinutes, f.TextBoxTime5.ValueMinutes})
    End Sub

    <Fact>
    Public Sub ExitAndClosingSaveTheShownRecord()
        FillRequired()
        f.txtNotes.Text = "closed"
        ' Closing the window saves the shown record before it goes.
        f.Close()
        Assert.Equal("closed", Rows("SELECT Notes FROM tblFlightLogPPC").Rows(0)(0))
        Using g = Start(Logbook)
            g.txtNotes.Text = "exit"
            ' Exit saves the shown record before Using disposes the window.
            g.MenuItem2.PerformClick()
        End Using
        Assert.Equal("exit", Rows("SELECT Notes FROM tblFlightLogPPC").Rows(0)(0))
    End Sub
End Class
