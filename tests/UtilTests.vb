Imports System.IO
Imports QuabeTor

' Tools > Utilities, opened from the main window's menu as a user opens it.
Public Class UtilTests

    ' Runs body on the Utilities window while its menu item holds it open, then closes it (a close
    ' the window's checks cancel ends it all the same, so a failed test does not hang).
    Private Shared Sub WithUtilities(f As frmMain, body As Action(Of frmUtil))
        Dim failure As Exception = Nothing
        Dim t As New Timer() With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim u = NORTENEXFunctions.My.frmUtil
                               If u Is Nothing OrElse Not u.Visible Then Exit Sub
                               t.Stop()
                               Try
                                   body(u)
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               AddHandler u.Closing, Sub(s, e) e.Cancel = False
                               u.Close()
                           End Sub
        t.Start()
        f.MenuItem5.PerformClick()
        t.Dispose()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' A user's pick in a list: a click with the mouse on the item.
    Private Shared Sub Pick(list As ListBox, index As Integer)
        MouseClick(list, list.GetItemRectangle(index))
    End Sub

    Private Shared Function Names(items As IEnumerable) As String
        Return String.Join(",", items.Cast(Of Object).Select(Function(o) o.ToString()))
    End Function

    <Fact>
    Public Sub DeleteUnusedFindsTicksAndDeletesWhatNoFlightUses()
        Dim made = NewLogbook()
        Try
            Using f = Start(made)
                f.cboType.SelectedValue = 1 : f.cboFrom.SelectedValue = 1 : f.cboTo.SelectedValue = 1
                NORTENEXFunctions.UpdateRecord(DataClasses.recType.NotNew)
                f.MenuItem9.PerformClick()
                Dim search = NORTENEXFunctions.My.frmSearch
                Assert.Contains("ILS", Names(search.cboApproach.Items).Split(","c))
                Dialogs.Answer()
                WithUtilities(f, Sub(u)
                                     u.tbMain.SelectedIndex = 2 : u.btnAddAcft.PerformClick()
                                     u.tbMain.SelectedIndex = 1 : u.btnAddICAO.PerformClick()
                                     u.tbMain.SelectedIndex = 0
                                     u.rbAcft.Checked = True : u.btnFind.PerformClick()
                                     Assert.Equal("NewAircraft00", Names(u.clbDelete.Items))
                                     u.Button1.PerformClick()
                                     Dialogs.Answer(DialogResult.OK)
                                     u.btnDelete.PerformClick()
                                     Assert.Equal("", Names(u.clbDelete.Items))
                                     Assert.Equal("C-5", Names(u.lbAcft.Items))
                                     Assert.Equal("C-5", Names(u.cboType.Items))
                                     u.rbAirports.Checked = True : u.btnFind.PerformClick()
                                     Assert.Equal("ICAO00", Names(u.clbDelete.Items))
                                     u.Button1.PerformClick() : u.Button2.PerformClick()
                                     Assert.Empty(u.clbDelete.CheckedItems)
                                     u.clbDelete.SetItemChecked(0, True)
                                     Dialogs.Answer(DialogResult.OK)
                                     u.btnDelete.PerformClick()
                                     Assert.Equal("KDOV", Names(u.lbICAO.Items))
                                     Assert.Equal("KDOV|Lockheed", u.txtICAOName.Text & "|" & u.txtMaker.Text)
                                     u.rbEvents.Checked = True : u.btnFind.PerformClick()
                                     Dim events = Names(u.clbDelete.Items).Split(","c)
                                     Assert.Equal(25, events.Length)
                                     Assert.DoesNotContain("Visual", events)
                                     u.clbDelete.SetItemChecked(Array.IndexOf(events, "ILS"), True)
                                     Dialogs.Answer(DialogResult.OK)
                                     u.btnDelete.PerformClick()
                                     Assert.Equal(24, u.clbDelete.Items.Count)
                                 End Sub)
                Assert.Equal("Delete: Delete selected items?", String.Join(" / ", Dialogs.Seen))
                Assert.Equal("C-5", Stored("SELECT AcftTypeName FROM tblAcftType"))
                Assert.Equal("KDOV", Stored("SELECT ICAO FROM tblICAO"))
                Assert.Equal("0", Stored("SELECT count(*) FROM tblEventInfo WHERE EventName = 'ILS'"))
                Assert.Equal("C-5", Names(f.objdsNORTENEX.tblAcftType.Select().Select(Function(r) r("AcftTypeName"))))
                Assert.Empty(f.objdsNORTENEX.tblEventInfoApproach.Select("EventName = 'ILS'"))
                Assert.DoesNotContain("ILS", Names(search.cboApproach.Items).Split(","c))
                Assert.Equal("C-5", f.cboType.Text)
                search.Close()
            End Using
        Finally
            File.Delete(made)
        End Try
    End Sub

    <Fact>
    Public Sub AirportsShowTheirNamesSaveEditsAndAddNew()
        Dim made = NewLogbook()
        Try
            Using f = Start(made)
                Dialogs.Answer()
                WithUtilities(f, Sub(u)
                                     u.tbMain.SelectedIndex = 1
                                     Assert.Equal("KDOV|Dover AFB", u.txtICAOName.Text & "|" & u.txtAirportName.Text)
                                     u.txtAirportName.Text = "Dover Air Force Base"
                                     u.btnAddICAO.PerformClick()
                                     Assert.Equal("ICAO00|", u.txtICAOName.Text & "|" & u.txtAirportName.Text)
                                     u.txtICAOName.Text = "egll" : u.txtAirportName.Text = "Heathrow"
                                     Pick(u.lbICAO, 0)
                                     Assert.Equal("KDOV|Dover Air Force Base", u.txtICAOName.Text & "|" & u.txtAirportName.Text)
                                     Assert.Equal("KDOV,EGLL", Names(u.lbICAO.Items))
                                     u.txtICAOName.Text = "KDOVXYZ"
                                     u.tbMain.SelectedIndex = 3
                                     u.Close()
                                     Assert.True(u.Visible)
                                     Assert.Equal(1, u.tbMain.SelectedIndex)
                                     Assert.NotEqual("", u.ep1.GetError(u.txtICAOName))
                                     u.txtICAOName.Text = "KDOV"
                                 End Sub)
                Assert.Equal("1|KDOV|Dover Air Force Base 2|EGLL|Heathrow", Stored("SELECT ICAOID, ICAO, AirportName FROM tblICAO ORDER BY ICAOID"))
                f.cboTo.SelectedValue = 2
                Assert.Equal("EGLL", f.cboTo.Text)
                Assert.Empty(Dialogs.Seen)
            End Using
        Finally
            File.Delete(made)
        End Try
    End Sub

    <Fact>
    Public Sub AircraftTypesShowTheirFlagsAndSeatsSaveEditsAndAddNew()
        Dim made = NewLogbook()
        Try
            Using f = Start(made)
                Dialogs.Answer()
                WithUtilities(f, Sub(u)
                                     u.tbMain.SelectedIndex = 2
                                     Assert.Equal("C-5|Lockheed|C-5 Galaxy|Left/Right", String.Join("|", u.txtShortName.Text, u.txtMaker.Text, u.txtLongName.Text, u.cboSeat.Text))
                                     Assert.True(u.chkHeavy.Checked And u.chkMulti.Checked And u.chkTurbine.Checked And u.chkHP.Checked And u.chkRetract.Checked And u.chkMil.Checked)
                                     Assert.False(u.chkTP.Checked Or u.chkFighter.Checked)
                                     u.txtMaker.Text = "Lockheed Martin"
                                     u.btnAddAcft.PerformClick()
                                     Assert.Equal("NewAircraft00", u.txtShortName.Text)
                                     u.txtShortName.Text = "T-38" : u.txtLongName.Text = "Talon"
                                     u.chkFighter.Checked = True
                                     u.cboSeat.SelectedIndex = 2
                                     Pick(u.lbAcft, 0)
                                     Assert.Equal("Lockheed Martin|Left/Right", u.txtMaker.Text & "|" & u.cboSeat.Text)
                                     ' A type below the shown one.
                                     Pick(u.lbAcft, 1)
                                     Assert.Equal("T-38|Talon", u.txtShortName.Text & "|" & u.txtLongName.Text)
                                     Assert.Equal("C-5,T-38", Names(u.cboType.Items))
                                     ' A type two rows below the edited one.
                                     u.btnAddAcft.PerformClick()
                                     u.txtShortName.Text = "C172"
                                     Pick(u.lbAcft, 0)
                                     u.txtLongName.Text = "Galaxy"
                                     Pick(u.lbAcft, 2)
                                     Assert.Equal("C-5,T-38,C172|C172", Names(u.lbAcft.Items) & "|" & u.txtShortName.Text)
                                 End Sub)
                Assert.Equal("C-5|Lockheed Martin|False|1 T-38|Talon|True|2 C172||False|2", Stored("SELECT AcftTypeName, CASE AcftTypeID WHEN 1 THEN txtActMaker ELSE txtLongAcftName END, booFighter, intSeatConfig FROM tblAcftType ORDER BY AcftTypeID"))
                Assert.Equal("True|True|True|False", Stored("SELECT booFighter, booMilitary, booHighPerformance, booHeavy FROM tblAcftType WHERE AcftTypeID = 2"))
                Assert.Equal("Galaxy", Stored("SELECT txtLongAcftName FROM tblAcftType WHERE AcftTypeID = 1"))
                WithUtilities(f, Sub(u)
                                     u.tbMain.SelectedIndex = 2
                                     ' An edit is saved when the arrow key moves on to the next type.
                                     Pick(u.lbAcft, 1)
                                     u.txtLongName.Text = "Skyhawk"
                                     PressKey(u.lbAcft, Keys.Down)
                                     Assert.Equal("T-38", u.txtShortName.Text)
                                     ' A new type's name skips one still listed after an earlier new type was renamed.
                                     u.btnAddAcft.PerformClick() : u.btnAddAcft.PerformClick()
                                     Pick(u.lbAcft, 3)
                                     u.txtShortName.Text = "C-130"
                                     u.btnAddAcft.PerformClick()
                                     Assert.Equal("C-5,C172,T-38,C-130,NewAircraft01,NewAircraft02", Names(u.lbAcft.Items))
                                 End Sub)
                Assert.Equal("Skyhawk", Stored("SELECT txtLongAcftName FROM tblAcftType WHERE AcftTypeName = 'C172'"))
                f.cboType.SelectedValue = 2
                Assert.Equal("T-38", f.cboType.Text)
                Assert.Empty(Dialogs.Seen)
            End Using
        Finally
            File.Delete(made)
        End Try
    End Sub

    <Fact>
    Public Sub InitialTimesAreShownTotalledAndSavedForEachType()
        Dim made = NewLogbook()
        Try
            Using f = Start(made)
                Dialogs.Answer()
                WithUtilities(f, Sub(u)
                                     u.tbMain.SelectedIndex = 3
                                     Assert.Equal("C-5", u.cboType.Text)
                                     u.cb1.Checked = True : u.cbSIC1.Checked = True : u.cbO3.Checked = True
                                     TypeTime(u.tbtPICNight, "1.5")
                                     u.tbtPICIFR.ValueMinutes = 60
                                     u.tbtSICNight.ValueMinutes = 30
                                     u.tbtOXCountry.ValueMinutes = 45
                                     u.dvPIC.Items(0).Text = "12" : u.dtvSIC.Items(1).Text = "3"
                                     Assert.Equal("90|30|45|120|165", String.Join("|", u.tbtPICTotal.ValueMinutes, u.tbtSICTotal.ValueMinutes, u.tbtOTotal.ValueMinutes, u.tbtSubNight.ValueMinutes, u.tbtGrandTotal.ValueMinutes))
                                     u.cb2.Checked = True
                                     Assert.Equal("150|225", u.tbtPICTotal.ValueMinutes & "|" & u.tbtGrandTotal.ValueMinutes)
                                 End Sub)
                Assert.Equal("0|45|0|45|0|0|11001000000000000 1|150|90|0|12|0|11110000000000000 2|30|30|0|0|3|11100000000000000",
                             Stored("SELECT intYear, dblYTDTotals, SubCat4, SubCat6, SubCat19, SubCat20, CheckArray FROM tblAnnualTotals WHERE SubCat1 = 1 ORDER BY intYear"))
                WithUtilities(f, Sub(u)
                                     Assert.Equal("90|60|30|45|12|3", String.Join("|", u.tbtPICNight.ValueMinutes, u.tbtPICIFR.ValueMinutes, u.tbtSICNight.ValueMinutes, u.tbtOXCountry.ValueMinutes, u.dvPIC.Items(0).Text, u.dtvSIC.Items(1).Text))
                                     Assert.Equal("150|225", u.tbtPICTotal.ValueMinutes & "|" & u.tbtGrandTotal.ValueMinutes)
                                     Assert.True(u.cb2.Checked And u.cbO3.Checked And Not u.cb3.Checked)
                                 End Sub)
                ' A type that holds only its PIC and SIC rows gets its Other row alone.
                NORTENEXFunctions.ExecParams("DELETE FROM tblAnnualTotals WHERE intYear = ?", {0})
                WithUtilities(f, Sub(u) Assert.Equal(30, u.tbtSICNight.ValueMinutes))
                Assert.Equal("0 1 2", Stored("SELECT intYear FROM tblAnnualTotals WHERE SubCat1 = 1 ORDER BY intYear"))
                Assert.Empty(Dialogs.Seen)
            End Using
        Finally
            File.Delete(made)
        End Try
    End Sub
End Class
