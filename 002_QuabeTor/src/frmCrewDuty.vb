' Crew duty form: on load it pauses the main form's Timer2, reads the FDP and CDT limits in
' minutes from the registry, sets the start picker to the offset time on a whole minute, loads the
' crew-day data and starts Timer1. Each tick refreshes the clock and recomputes duty. Selecting a
' list entry switches the buttons from insert mode to edit mode, and Edit, Remove and Cancel
' switch them back. Closing writes the limits back, hands the FDP limit to the main form, saves
' the data to XML and restarts Timer2.
Option Strict On
Option Explicit On 

Imports Microsoft.Win32
Public Class frmCrewDuty
  Inherits System.Windows.Forms.Form
	''' <summary>
	''' When True, the selection handler exits at once, so rows are not read while a removal is
	''' reshaping the list.
	''' </summary>
	Private DoNotError As Boolean = False
  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    ' TimeBase is a minute offset from UTC; with 60 at 12:30 UTC the box shows 13:30.
    txtUTC.Text = Format(DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow), "HH:mm")
    UpdateCrewDuty(Me)
  End Sub
	Private Sub frmCrewDuty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    NORTENEXFunctions.My.frmMain.Timer2.Stop()
		Dim timeBaseSetting As String
    Dim MyKey As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")
    If MyKey IsNot Nothing Then
      timeBaseSetting = CType(MyKey.GetValue("TimeBase", "UTC"), String)
      ' A missing TimeBase value reads as "UTC". Any value other than "UTC" or "Local" labels the
      ' group "Custom".
      Select Case timeBaseSetting
        Case "UTC"
          gbTime.Text = "Local"
        Case "Local"
          gbTime.Text = "UTC"
        Case Else
          gbTime.Text = "Custom"
      End Select
    Else
      gbTime.Text = "UTC"
    End If
    Dim FromRegister As String
    DoNotError = False
    Dim NewTime As Date = DateAdd(DateInterval.Minute, NORTENEXFunctions.TimeBase, [Date].UtcNow)
    ' Subtracts the seconds so the picker lands on a whole minute, e.g. 13:30:47 becomes 13:30:00.
    NewTime = DateAdd(DateInterval.Second, -DatePart(DateInterval.Second, NewTime), NewTime)
    dtpStart.Value = NewTime
    btnCancel.Location = New System.Drawing.Point(8, 104)

    ' Limits are stored as strings. The defaults of 960 and 1080 minutes apply only when a value
    ' is absent, and text CInt cannot parse throws.
    FromRegister = CType(MyKey.GetValue("FDP", "960"), String)
    tbtFDPLimit.ValueMinutes = CInt(FromRegister)
    FromRegister = CType(MyKey.GetValue("CDT", "1080"), String)
    tbtCDTLimit.ValueMinutes = CInt(FromRegister)
    MyKey.Close()

    InitCrewDayDB(Me, False)
    txtUTC.Text = Format(NewTime, "HH:mm")
    Timer1.Start()
  End Sub
	Private Sub frmCrewDuty_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		Dim MyKey As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")
	  MyKey.SetValue("FDP", CType(tbtFDPLimit.ValueMinutes, String))
	  MyKey.SetValue("CDT", CType(tbtCDTLimit.ValueMinutes, String))
	  MyKey.Close()
		' Copies the FDP limit to the main form so it still holds after this form closes.
		NORTENEXFunctions.My.frmMain.intFDPMinutes = tbtFDPLimit.ValueMinutes
	  SaveCrewDayDatasetToXML()
    Timer1.Stop()
    NORTENEXFunctions.My.frmMain.Timer2.Start()
  End Sub
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    Dim NewTime As Date = DateAdd(DateInterval.Minute, NORTENEXFunctions.TimeBase, [Date].UtcNow)
    NewTime = DateAdd(DateInterval.Second, -DatePart(DateInterval.Second, NewTime), NewTime)
    dtpStart.Value = NewTime
  End Sub
	Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		InitCrewDayDB(Me, True)
  End Sub
	Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
    insertTimeToPile(Me)
  End Sub

	Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    If DoNotError Then Exit Sub
  	Dim q As Short
    For q = 0 To CShort(ListView1.Items.Count - 1)
      If ListView1.Items(q).Selected Then
  			' List item q is read from table row q + 2, so item 0 comes from row 2.
  			tbtValue.ValueMinutes = MakeInt(dsCrewDay.Tables(0).Rows(q + 2)(0))
        txtNote.Text = Trim(CType(dsCrewDay.Tables(0).Rows(q + 2)(2), String))
        txtNote.SelectAll()
        btnEdit.Visible = True
        btnCancel.Visible = True
        btnRemove.Visible = True
        btnInsert.Visible = False
        Exit Sub
      End If
    Next q
  End Sub

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.btnCancel.Visible = False
    btnEdit.Visible = False
    btnRemove.Visible = False
    btnInsert.Visible = True
    ListView1.SelectedItems.Clear()
  End Sub

	Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
		Dim q As Short
		For q = 0 To CShort(ListView1.Items.Count - 1)
      If ListView1.Items(q).Selected Then
        ' Passes the selected index, whereas Insert passes none.
        insertTimeToPile(Me, q)
        Exit For
      End If
		Next q
		ListView1.SelectedItems.Clear()
		Me.btnCancel.Visible = False
		btnEdit.Visible = False
		btnRemove.Visible = False
		btnInsert.Visible = True
	End Sub

	Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
    EmptyTimePile(Me)
	End Sub

  Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
    ' Set before removal and cleared only after the selection is cleared, so the
    ' SelectedIndexChanged events raised meanwhile are ignored.
    DoNotError = True
    Dim q As Short
    For q = 0 To CShort(ListView1.Items.Count - 1)
      If ListView1.Items(q).Selected Then
        NORTENEXFunctions.RemoveTimeFromPile(Me, q)
        Exit For
      End If
    Next q
    Me.btnCancel.Visible = False
    btnEdit.Visible = False
    btnRemove.Visible = False
    btnInsert.Visible = True
    ListView1.SelectedItems.Clear()
    DoNotError = False
  End Sub

End Class
