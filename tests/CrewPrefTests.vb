Imports System.IO
Imports Microsoft.Win32
Imports QuabeTor

''' <summary>
''' Checks the crew duty window and the user preferences: what they store in the registry and the
''' crew day file, and how the main window uses it at once and after a restart.
''' </summary>
Public Class CrewPrefTests
    ''' <summary>
    ''' The settings these tests clear before running and put back afterwards.
    ''' </summary>
    Private Shared ReadOnly PrefNames As String() = {"TimePref", "TimeTable", "DefaultAC", "CrewCopy", "AlwaysCivil",
        "TimeInputStyle", "DefaultPIC", "ToIsFrom", "TimeBase", "FDP", "CDT"}
    ''' <summary>
    ''' Base name of the crew day files; "xml" or "xsd" is appended to it.
    ''' </summary>
    Private Shared ReadOnly CrewDay As String = Path.Combine(Application.StartupPath, "CrewDay.")

    ' Opens a modal window with open, runs act on it once it shows, then closes it if act has not.
    Private Shared Sub WhileShown(Of T As Form)(open As Action, act As Action(Of T))
        Dim failure As Exception = Nothing
        Dim tick As New Timer() With {.Interval = 50}
        AddHandler tick.Tick, Sub()
                                  Dim w = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                  If w Is Nothing OrElse Not w.Visible Then Return
                                  ' The timer stops before act runs, so act runs only once even if
                                  ' it takes several ticks.
                                  tick.Stop()
                                  ' An exception from act is kept and rethrown after open returns,
                                  ' since a throw inside the Tick handler would not reach the test
                                  ' through the modal loop.
                                  Try
                                      act(w)
                                  Catch ex As Exception
                                      failure = ex
                                  End Try
                                  ' Closing the window ends its modal loop, so open can return.
                                  If w.Visible Then w.Close()
                              End Sub
        tick.Start()
        open()
        tick.Dispose()
        If failure IsNot Nothing Then Throw failure
    End Sub

    ' Runs body from the settings' defaults and no saved crew day, and puts back what was there.
    Private Shared Sub WithDefaults(body As Action(Of String))
        ' Snapshot of every setting in PrefNames, Nothing where a value is absent; the Finally
        ' deletes those and writes the others back.
        Dim kept = PrefNames.ToDictionary(Function(n) n, Function(n) Setting(n))
        Dim made = NewLogbook()
        ' The program closes the key it reads, so each use opens its own.
        Dim key = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        Try
            For Each n In PrefNames
                ' DeleteValue with False ignores a missing value, so a registry without these
                ' settings is accepted.
                key.DeleteValue(n, False)
            Next
            File.Delete(CrewDay & "xml")
            body(made)
        Finally
            File.Delete(made)
            File.Delete(CrewDay & "xml") : File.Delete(CrewDay & "xsd")
            key = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")
            For Each kv In kept
                If kv.Value Is Nothing Then key.DeleteValue(kv.Key, False) Else key.SetValue(kv.Key, kv.Value)
            Next
        End Try
    End Sub

    ' Lets the windows' timers run until cond holds, for at most 5 seconds.
    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        ' DoEvents pumps messages so the windows' timers run between checks; after 5 seconds it
        ' returns anyway, and the caller's next assert reports the failure.
        Dim until = Date.Now.AddSeconds(5)
        Do Until cond() OrElse Date.Now > until
            Application.DoEvents() : Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Function Items(cd As frmCrewDuty) As String
        ' One entry per list row, its text and third column, joined with ", ", such as "00:30
        ' leg90".
        Return String.Join(", ", cd.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(2).Text))
    End Function

    <Fact>
    Public Sub CrewDutyKeepsTheDayAndHandsItsLimitToTheMainWindow()
        WithDefaults(
            Sub(made)
                SetSetting("FDP", "600") : SetSetting("CDT", "720")
                Dim left As Integer
                Using f = Start(made)
                    ' The periods count down with the clock: start clear of a minute's turn.
                    Do While Date.UtcNow.Second >= 50 : Threading.Thread.Sleep(100) : Loop
                    WhileShown(Of frmCrewDuty)(Sub() f.MenuItem21.PerformClick(),
                        Sub(cd)
                            Assert.Equal(600, cd.tbtFDPLimit.ValueMinutes)
                            Assert.Equal(720, cd.tbtCDTLimit.ValueMinutes)
                            ' Three legs of 90, 60 and 45 minutes, each with its own note.
                            For Each m In {90, 60, 45}
                                cd.tbtValue.ValueMinutes = m : cd.txtNote.Text = "leg" & m : cd.btnInsert.PerformClick()
                            Next
                            ' Selecting a row loads its note back into txtNote.
                            cd.ListView1.Items(0).Selected = True
                            Assert.Equal("leg90", cd.txtNote.Text)
                            ' The first leg becomes 30 minutes and the second row (60) is removed,
                            ' leaving 30 + 45 = 75 minutes.
                            cd.tbtValue.ValueMinutes = 30 : cd.btnEdit.PerformClick()
                            cd.ListView1.Items(1).Selected = True : cd.btnRemove.PerformClick()
                            Assert.Equal("00:30 leg90, 00:45 leg45", Items(cd))
                            ' The second row's end time is the start plus those 75 minutes.
                            Assert.Equal(Format(cd.dtpStart.Value.AddMinutes(75), "dd MMM @ HH:mm"), cd.ListView1.Items(1).SubItems(1).Text)
                            ' The time left counts from the clock, which may pass a minute meanwhile.
                            Assert.InRange(cd.tbtFDPLeft.ValueMinutes, 600 - 75 - 1, 600 - 75)
                            Assert.InRange(cd.tbtCDTLeft.ValueMinutes, 720 - 75 - 1, 720 - 75)
                            ' The day ends at the start plus the 720-minute limit.
                            Assert.Equal(cd.dtpStart.Value.AddMinutes(720), cd.dtpDayEnd.Value)
                            ' Each second the window recounts from its limits.
                            cd.tbtFDPLimit.ValueMinutes = 480 : cd.tbtCDTLimit.ValueMinutes = 660
                            ' Waits for the recount to take the new 660-minute limit; 480 − 75 =
                            ' 405 minutes of the duty limit are then left.
                            WaitFor(Function() cd.dtpDayEnd.Value = cd.dtpStart.Value.AddMinutes(660))
                            Assert.Equal(cd.dtpStart.Value.AddMinutes(660), cd.dtpDayEnd.Value)
                            left = cd.tbtFDPLeft.ValueMinutes
                            Assert.InRange(left, 480 - 75 - 1, 480 - 75)
                        End Sub)
                    ' Closing the window saves the new limits and hands the duty limit to the main
                    ' window.
                    Assert.Equal("480", Setting("FDP"))
                    Assert.Equal("660", Setting("CDT"))
                    Assert.Equal(480, f.intFDPMinutes)
                    ' −1 is the box's empty value; it is waited out before comparing with the
                    ' window's last reading, allowing one minute's drift.
                    WaitFor(Function() f.tbtCrewDay.ValueMinutes <> -1)
                    Assert.InRange(f.tbtCrewDay.ValueMinutes, left - 1, left)

                    ' A second opening finds the new limit and both legs kept; Clear empties the
                    ' list.
                    WhileShown(Of frmCrewDuty)(Sub() f.MenuItem21.PerformClick(),
                        Sub(cd)
                            Assert.Equal(480, cd.tbtFDPLimit.ValueMinutes)
                            Assert.Equal("00:30 leg90, 00:45 leg45", Items(cd))
                            cd.btnClear.PerformClick()
                            Assert.Empty(cd.ListView1.Items)
                        End Sub)
                    Assert.Empty(Dialogs.Seen)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PreferencesAreSavedAndUsedAtOnceAndAtTheNextStart()
        WithDefaults(
            Sub(made)
                Using f = Start(made)
                    ' A flight with a destination and a crew name is saved first, giving the
                    ' new-record defaults something to copy.
                    f.cboTo.SelectedValue = 1 : f.txtCrew.Text = "Smith"
                    NORTENEXFunctions.UpdateRecord(DataClasses.recType.NotNew)
                    ' Times in minutes: flight is 680 − 610 = 70 minutes, block is 690 − 600 = 90.
                    f.txtOut.ValueMinutes = 600 : f.txtOff.ValueMinutes = 610 : f.txtOn.ValueMinutes = 680 : f.txtIn.ValueMinutes = 690
                    Assert.True(f.txtOff.Visible)
                    WhileShown(Of frmUserPref)(Sub() f.MenuItem4.PerformClick(),
                        Sub(p)
                            ' With no setting yet it shows the formats the main window uses.
                            Assert.Equal({True, True, True}, {p.Option2.Checked, p.Option3.Checked, p.Option6.Checked})
                            ' Flight in tenths, block and sub-categories in hh:mm.
                            p.Option2.Checked = True : p.Option3.Checked = True : p.Option5.Checked = True
                            p.cboService.SelectedIndex = 1 : p.cboTimeInStyle.SelectedIndex = 1 : p.cboPrimaryUse.SelectedIndex = 2
                            p.chkDefAcft.Checked = True : p.chkSIC.Checked = True : p.chkToIsFrom.Checked = True : p.chkUseLastCrew.Checked = True
                            ' An offset of −3.5 hours is stored as −3.5 × 60 = −210 minutes.
                            p.rdoCustom.Checked = True : p.udOffset.Value = -3.5D
                            p.Button1.PerformClick()
                        End Sub)
                    Assert.Equal("100", Setting("TimePref"))
                    Assert.Equal({"1", "1", "2", "1", "2", "True", "True"},
                        {"TimeTable", "TimeInputStyle", "AlwaysCivil", "DefaultAC", "DefaultPIC", "ToIsFrom", "CrewCopy"}.Select(Function(n) CStr(Setting(n))))
                    Assert.Equal(-210, CInt(Setting("TimeBase")))
                    ' Once the preferences close, 70 minutes shows in tenths as 1.2, and block
                    ' keeps its 90 minutes.
                    Assert.Equal("1.2", f.txtFlight.Text)
                    Assert.Equal(90, f.tbtBlock.ValueMinutes)
                    Assert.Equal(frmMain.SubCatDsply.HHHmmm, f.SubCatDisplayFormat)
                    Assert.Equal(-210, f.txtIn.TimeOffsetValue)
                    Assert.False(f.txtOff.Visible)
                    f.BindingContext(f.objdsNORTENEX, "tblFlightLogPPC").AddNew()
                    f.MakeNewRecord()
                    f.DisplayCurrentRecord()
                    ' A new record takes the default aircraft type, a From equal to the last To,
                    ' command index 2 and the last crew name.
                    Assert.Equal({1, 1, 2}, {f.cboType.SelectedValue, f.cboFrom.SelectedValue, f.cboCommand.SelectedIndex})
                    Assert.Equal("Smith", f.txtCrew.Text)
                End Using
                ' A second start reads the same preferences back from the saved settings.
                Using f = Start(made)
                    Assert.Equal(TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm, f.tbtBlock.TimeDisplayFormat)
                    Assert.Equal(frmMain.SubCatDsply.HHHmmm, f.SubCatDisplayFormat)
                    Assert.Equal(-210, NORTENEXFunctions.TimeBase)
                    Assert.False(f.txtOff.Visible)
                    WhileShown(Of frmUserPref)(Sub() f.MenuItem4.PerformClick(),
                        Sub(p)
                            ' The preference window opens with every saved choice selected again.
                            Assert.Equal({True, True, True, True, True, True, True, True},
                                {p.Option2.Checked, p.Option3.Checked, p.Option5.Checked, p.chkDefAcft.Checked, p.chkSIC.Checked,
                                 p.chkToIsFrom.Checked, p.chkUseLastCrew.Checked, p.rdoCustom.Checked})
                            Assert.Equal({1, 1, 2}, {p.cboService.SelectedIndex, p.cboTimeInStyle.SelectedIndex, p.cboPrimaryUse.SelectedIndex})
                            Assert.Equal(-3.5D, p.udOffset.Value)
                        End Sub)
                    Assert.Empty(Dialogs.Seen)
                End Using
            End Sub)
    End Sub
End Class
