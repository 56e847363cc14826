Imports System.IO
Imports System.Reflection
Imports QuabeTor

' Tools > Search: the search window lists the matching flights and shows one on the main window.
Public Class SearchTests

    ' A logbook of three flights saved through the main window (EventIDs 1 to 3, in date order).
    Private Shared Function ThreeFlights(path As String) As frmMain
        ' Record 1 is the blank record that the first start made, and it is filled in place.
        Dim f = Start(path)
        ' Record 1 gets Out 600 and In 750, a 150-minute block, which the search list shows as 2.5
        ' or 2:30.
        f.txtOut.ValueMinutes = 600 : f.txtIn.ValueMinutes = 750 : f.tbtBlock.ValueMinutes = 150
        Fly(f, False, #1/10/2024#, "KDOV", "KXYZ", "87-0031", "SMITH JONES", "training", True)
        Fly(f, True, #2/15/2024#, "KXYZ", "KDOV", "86-0012", "BROWN", "", False)
        Fly(f, True, #3/20/2024#, "KDOV", "KDOV", "87-0031", "JONES", "cargo run", False)
        Return f
    End Function

    ' Fills the shown flight, or a new one, and saves it, with an ILS approach if asked.
    Private Shared Sub Fly(f As frmMain, addNew As Boolean, day As Date, from As String, dest As String, tail As String, crew As String, notes As String, ils As Boolean)
        If addNew Then
            ' A row is added through the form's binding context before the form fills in the new
            ' record and shows it.
            f.BindingContext(f.objdsNORTENEX, "tblFlightLogPPC").AddNew()
            f.MakeNewRecord()
            f.DisplayCurrentRecord()
        End If
        f.DateTimePicker1.Value = day
        ' A new airport is added before the other box is chosen: adding one clears that choice.
        Dialogs.Answer(DialogResult.Yes)
        For Each c In {f.cboTo, f.cboFrom}
            c.Text = If(c Is f.cboFrom, from, dest)
            ' ValidICAO checks the typed code and adds an unknown one after the Yes.
            NORTENEXFunctions.ValidICAO(c, "")
        Next
        f.cboType.SelectedValue = 1
        f.cboTail.Text = tail : f.txtCrew.Text = crew : f.txtNotes.Text = notes
        ' Event type 2 is Approach in the seeded types.
        If ils Then NORTENEXFunctions.AddToEventList(1, True, 0, 2, "ILS")
        ' Saves through UpdateRecord directly and fails the test if the save reports False.
        Assert.True(NORTENEXFunctions.UpdateRecord(DataClasses.recType.NotNew))
    End Sub

    ' Execute, then the EventIDs listed, top to bottom.
    Private Shared Function Execute(s As frmSearch) As String
        s.Button2.PerformClick()
        ' Joins the EventIDs in list order, for example "3,2,1" with the latest date first.
        Return String.Join(",", s.AdvancedList1.DataRows.List.Select(Function(r) CStr(r("EventID"))))
    End Function

    Private Shared Sub Pick(cbo As ComboBox, text As String)
        ' FindStringExact gives -1 when the text is missing, which clears the selection.
        cbo.SelectedIndex = cbo.FindStringExact(text)
    End Sub

    ' A left click at (x, y) in the list, as the user makes it.
    Private Shared Sub Click(list As Resco.Controls.AdvancedList, x As Integer, y As Integer)
        ' Calls the list's protected OnMouseDown directly with a single left click.
        list.GetType().GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    <Fact>
    Public Sub ExecuteListsTheFlightsThatMatchEachField()
        Dim made = NewLogbook()
        Try
            Using f = ThreeFlights(made)
                f.MenuItem9.PerformClick()
                Dim s = NORTENEXFunctions.My.frmSearch
                ' The list's Time column follows the main window's display format: 150 minutes
                ' shows as "2.5" in tenths and as "2:30" in HHHmmm.
                f.SubCatDisplayFormat = frmMain.SubCatDsply.HoursTenths
                Assert.Equal("3,2,1", Execute(s))
                ' Index 2 is the last row listed, which is EventID 1.
                Assert.Equal("2.5", s.AdvancedList1.DataRows.List(2)("Time"))
                f.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm
                Assert.Equal("3,2,1", Execute(s))
                Assert.Equal("Found: 3 record(s) while searching for everthing", s.StatusBar1.Text)
                Dim row = s.AdvancedList1.DataRows.List(2)
                Assert.Equal({"10 Jan 24", "KDOV", "KXYZ", "C-5", "87-0031", "2:30", "SMITH JONES", "training"},
                             {"Date", "From", "To", "Type", "Tail", "Time", "Crew", "Notes"}.Select(Function(c) CStr(row(c))))

                ' Unticking Return All makes the field conditions below apply.
                s.chkReturnAll.Checked = False
                s.cboField.SelectedItem = "Date" : s.cboCompare.SelectedItem = ">=" : s.dtp1.Value = #2/15/2024#
                ' On or after 15 Feb matches flights 2 and 3.
                Assert.Equal("3,2", Execute(s))
                s.cboField.SelectedItem = "From" : Pick(s.cboICAO, "KXYZ")
                Assert.Equal("2", Execute(s))
                s.cboField.SelectedItem = "To" : Pick(s.cboICAO, "KDOV")
                ' To KDOV matches flight 2 and flight 3, whose route is KDOV to KDOV.
                Assert.Equal("3,2", Execute(s))
                s.cboField.SelectedItem = "Type" : Pick(s.cboType, "C-5")
                Assert.Equal("3,2,1", Execute(s))
                ' Each text search matches part of the field and ignores case: "smith" finds
                ' "SMITH JONES", and "0031" finds tail 87-0031 on flights 1 and 3.
                For Each c In {({"Crew", "smith", "1"}), ({"Notes", "cargo", "3"}), ({"Tail #", "0031", "3,1"})}
                    s.cboField.SelectedItem = c(0) : s.txtSearchFor.Text = c(1)
                    Assert.Equal(c(2), Execute(s))
                Next
                s.cboField.SelectedItem = "Approach Event" : Pick(s.cboApproach, "ILS")
                ' Only flight 1 was saved with the ILS approach.
                Assert.Equal("1", Execute(s))
                Assert.Equal("Found: 1 record(s) while searching for Approach Event = ILS", s.StatusBar1.Text)
            End Using
        Finally
            ' ?. covers a window that the test already closed. Closing it keeps the next test from
            ' finding this one.
            NORTENEXFunctions.My.frmSearch?.Close()
            File.Delete(made)
        End Try
    End Sub

    <Fact>
    Public Sub DisplayRecordLinkShowsThatFlightOnTheMainWindow()
        Dim made = NewLogbook()
        Try
            Using f = ThreeFlights(made)
                f.MenuItem9.PerformClick()
                Dim s = NORTENEXFunctions.My.frmSearch
                Assert.Equal("3,2,1", Execute(s))
                ' Rows are 16 high under a 16 high header; a selected row grows to 80 with its link
                ' at (600, 20). Rows are clicked bottom up, so none above is selected.
                For Each c In {New With {.Row = 2, .ID = "1", .Tail = "87-0031"}, New With {.Row = 1, .ID = "2", .Tail = "86-0012"}}
                    ' Row r starts at 16 + 16 * r, so +5 lands inside it: row 2 is clicked at y
                    ' 53. The second click, 25 into the grown row, hits the link: y 73 at x 610.
                    Click(s.AdvancedList1, 100, 16 + 16 * c.Row + 5)
                    Click(s.AdvancedList1, 610, 16 + 16 * c.Row + 25)
                    Assert.Equal(c.ID, f.txtEventID.Text)
                    Assert.Equal(c.ID & " of  3", f.lblNavLocation.Text)
                    Assert.Equal(c.Tail, f.cboTail.Text)
                Next
            End Using
        Finally
            NORTENEXFunctions.My.frmSearch?.Close()
            File.Delete(made)
        End Try
    End Sub

    <Fact>
    Public Sub ClosingClearsTheWindowAndTheNextOpenMakesANewOne()
        Dim made = NewLogbook()
        Try
            Using f = ThreeFlights(made)
                ' Invokes the toolbar's protected OnButtonClick with the search button, as a real
                ' click would.
                f.ToolBar2.GetType().GetMethod("OnButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.ToolBar2, {New ToolBarButtonClickEventArgs(f.btnSearch)})
                Dim first = NORTENEXFunctions.My.frmSearch
                Assert.True(first.Visible)
                f.MenuItem9.PerformClick()
                ' The menu reuses the open search window instead of making another.
                Assert.Same(first, NORTENEXFunctions.My.frmSearch)
                first.Close()
                ' Closing the window clears the shared reference, so the next open has to build a
                ' new window.
                Assert.Null(NORTENEXFunctions.My.frmSearch)
                f.MenuItem9.PerformClick()
                Dim s = NORTENEXFunctions.My.frmSearch
                Assert.NotSame(first, s)
                Assert.True(s.Visible)
                Assert.Equal("3,2,1", Execute(s))
                Assert.Equal("Found: 3 record(s) while searching for everthing", s.StatusBar1.Text)
            End Using
        Finally
            NORTENEXFunctions.My.frmSearch?.Close()
            File.Delete(made)
        End Try
    End Sub
End Class
