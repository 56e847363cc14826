' Holds the database and form helpers of NORTENEXFunctions: queries are built as SQL text, with
' double quotes doubled inside string values, and run through ExecSQL, and most methods show
' errors in a message box rather than throw them. Eight user-named captions live in tblUserPref
' rows with PrefID 1 to 8. SaveAuxNames writes them from frmMain's buttons with a trailing colon,
' the parameterless LoadAuxNames strips it back off for the buttons, and the frmTotals and frmUtil
' overloads show it as stored. The validators read and write frmMain's controls directly, and
' AddNewICAO keeps the database and frmMain's dataset in step. ConfigureTimeStyle lays out
' frmMain's time-entry controls from registry values.
Imports System.Globalization.CultureInfo
Imports System.Data.OleDb
Imports QuabeTor.DataClasses
Imports Microsoft.Win32

Partial Module NORTENEXFunctions

#Region "Data"

#Region "aux names"
    ''' <summary>
    ''' Row index n of the result, in PrefID order, becomes the label of subtotal item n + 2, so the
    ''' first row names item 2 and the eighth names item 9. The text keeps the colon SaveAuxNames
    ''' appends. An empty result leaves every label unchanged.
    ''' </summary>
    Public Function LoadAuxNames(ByRef f As frmTotals) As Boolean
        Dim Aux As New DataSet
        Dim intRows As Integer

        Try
            ' Rows 0 to 7 are taken in PrefID order. With between one and seven rows, the first
            ' missing row throws. The labels set before it keep their new text, and the error is
            ' shown.
            Dim strSQL As String = "SELECT tblUserPref.PrefText FROM tblUserPref WHERE (tblUserPref.PrefID<9) ORDER BY tblUserPref.PrefID"

            ExecSQL(strSQL, intRows, Aux)
            If Aux.Tables(0).Rows.Count > 0 Then
                f.dtvSubTotals.Items(2).Label = MakeString(Aux.Tables(0).Rows(0).Item(0))
                f.dtvSubTotals.Items(3).Label = MakeString(Aux.Tables(0).Rows(1).Item(0))
                f.dtvSubTotals.Items(4).Label = MakeString(Aux.Tables(0).Rows(2).Item(0))
                f.dtvSubTotals.Items(5).Label = MakeString(Aux.Tables(0).Rows(3).Item(0))
                f.dtvSubTotals.Items(6).Label = MakeString(Aux.Tables(0).Rows(4).Item(0))
                f.dtvSubTotals.Items(7).Label = MakeString(Aux.Tables(0).Rows(5).Item(0))
                f.dtvSubTotals.Items(8).Label = MakeString(Aux.Tables(0).Rows(6).Item(0))
                f.dtvSubTotals.Items(9).Label = MakeString(Aux.Tables(0).Rows(7).Item(0))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Load AuxNames Error")

        End Try
    End Function
    ''' <summary>
    ''' Same query and row order as the frmTotals overload, with rows 0 to 7 going to Label19
    ''' through Label26 in turn. With fewer than eight rows, the labels before the missing row are
    ''' set and then the error is shown.
    ''' </summary>
    Public Function LoadAuxNames(ByRef f As frmUtil) As Boolean
        Dim Aux As New DataSet
        Dim intRows As Integer

        Try
            Dim strSQL As String = "SELECT tblUserPref.PrefText FROM tblUserPref WHERE (tblUserPref.PrefID<9) ORDER BY tblUserPref.PrefID"

            ExecSQL(strSQL, intRows, Aux)
            If Aux.Tables(0).Rows.Count > 0 Then
                f.Label19.Text = MakeString(Aux.Tables(0).Rows(0).Item(0))
                f.Label20.Text = MakeString(Aux.Tables(0).Rows(1).Item(0))
                f.Label21.Text = MakeString(Aux.Tables(0).Rows(2).Item(0))
                f.Label22.Text = MakeString(Aux.Tables(0).Rows(3).Item(0))
                f.Label23.Text = MakeString(Aux.Tables(0).Rows(4).Item(0))
                f.Label24.Text = MakeString(Aux.Tables(0).Rows(5).Item(0))
                f.Label25.Text = MakeString(Aux.Tables(0).Rows(6).Item(0))
                f.Label26.Text = MakeString(Aux.Tables(0).Rows(7).Item(0))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Load AuxNames Error")
        End Try
    End Function
    ''' <summary>
    ''' Rows 0 to 7 go to frmMain's buttons in the order Button10, Button7, Button11 to Button15,
    ''' Button6, the same order SaveAuxNames writes PrefID 1 to 8. Trim(":") removes colons from
    ''' both ends, so a stored "Night:" shows as "Night" and the colon SaveAuxNames adds is not
    ''' doubled on the next save.
    ''' </summary>
    Public Function LoadAuxNames() As Boolean
        Dim Aux As New DataSet
        Dim intRows As Integer

        Try
            Dim strSQL As String = "SELECT tblUserPref.PrefText FROM tblUserPref WHERE (tblUserPref.PrefID<9) ORDER BY tblUserPref.PrefID"

            ExecSQL(strSQL, intRows, Aux)
            If Aux.Tables(0).Rows.Count > 0 Then
                frmMain.Button10.Text = MakeString(Aux.Tables(0).Rows(0).Item(0).Trim(":"))
                frmMain.Button7.Text = MakeString(Aux.Tables(0).Rows(1).Item(0).Trim(":"))
                frmMain.Button11.Text = MakeString(Aux.Tables(0).Rows(2).Item(0).Trim(":"))
                frmMain.Button12.Text = MakeString(Aux.Tables(0).Rows(3).Item(0).Trim(":"))
                frmMain.Button13.Text = MakeString(Aux.Tables(0).Rows(4).Item(0).Trim(":"))
                frmMain.Button14.Text = MakeString(Aux.Tables(0).Rows(5).Item(0).Trim(":"))
                frmMain.Button15.Text = MakeString(Aux.Tables(0).Rows(6).Item(0).Trim(":"))
                frmMain.Button6.Text = MakeString(Aux.Tables(0).Rows(7).Item(0).Trim(":"))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Load AuxNames Error")
        End Try
    End Function
    ''' <summary>
    ''' Writes each button caption back to its PrefID row as a double-quoted literal, with any
    ''' double quote doubled and a colon appended: a caption Tow becomes PrefText "Tow:". Each row
    ''' is a separate UPDATE, so a failure stops the rest while earlier rows stay written. An UPDATE
    ''' never creates a row, so a missing PrefID stays missing.
    ''' </summary>
    Public Function SaveAuxNames() As Boolean
        Dim Aux As New DataSet
        Dim intRows As Integer

        Try
            ' Setting PrefID to the value in its own WHERE clause leaves the key as it is; only
            ' PrefText changes.
            Dim strSQL As String = "UPDATE tblUserPref SET PrefID = 1, PrefText = """ _
            & Replace(frmMain.Button10.Text, """", """""") & ":"" WHERE (PrefID = 1)"
            ExecSQL(strSQL, intRows)

            strSQL = "UPDATE tblUserPref SET PrefID = 2, PrefText = """ & Replace(frmMain.Button7.Text, """", """""") & ":"" WHERE (PrefID = 2)"
            ExecSQL(strSQL, intRows)

            strSQL = "UPDATE tblUserPref SET PrefID = 3, PrefText = """ & Replace(frmMain.Button11.Text, """", """""") & ":"" WHERE (PrefID = 3)"
            ExecSQL(strSQL, intRows)

            strSQL = "UPDATE tblUserPref SET PrefID = 4, PrefText = """ & Replace(frmMain.Button12.Text, """", """""") & ":"" WHERE (PrefID = 4)"
            ExecSQL(strSQL, intRows)

            strSQL = "UPDATE tblUserPref SET PrefID = 5, PrefText = """ & Replace(frmMain.Button13.Text, """", """""") & ":"" WHERE (PrefID = 5)"
            ExecSQL(strSQL, intRows)

            strSQL = "UPDATE tblUserPref SET PrefID = 6, PrefText = """ & Replace(frmMain.Button14.Text, """", """""") & ":"" WHERE (PrefID = 6)"
            ExecSQL(strSQL, intRows)

            strSQL = "UPDATE tblUserPref SET PrefID = 7, PrefText = """ & Replace(frmMain.Button15.Text, """", """""") & ":"" WHERE (PrefID = 7)"
            ExecSQL(strSQL, intRows)

            strSQL = "UPDATE tblUserPref SET PrefID = 8, PrefText = """ & Replace(frmMain.Button6.Text, """", """""") & ":"" WHERE (PrefID = 8)"
            ExecSQL(strSQL, intRows)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save AuxNames Error")

        End Try
    End Function
#End Region

#Region "events"
    ''' <summary>
    ''' Removes every tblFlightLogPPC row whose EventID equals the argument; the integer goes
    ''' straight into the SQL text.
    ''' </summary>
    Public Function DeleteEvent(ByVal intEventID As Integer) As Boolean
        Dim intRecs As Integer
        Dim blnSuccess As Boolean = False

        Try
            Dim strSQL As String = "DELETE FROM tblFlightLogPPC "
            strSQL &= "WHERE (EventID = " & intEventID & ")"

            ExecSQL(strSQL, intRecs)
            ' Success means ExecSQL returned without an exception. intRecs is not checked, so a
            ' delete that matched no row also returns True.
            blnSuccess = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Delete Record Error")
        End Try
        ' False is returned when the delete fails. The error also appears in the message box.
        Return blnSuccess
    End Function
    ''' <summary>
    ''' Checks the four fields a flight record needs and returns False if any is empty. From, To and
    ''' Type count as empty when no list item is selected, so typed text that matches no item fails;
    ''' the tail is checked by its text only. strErrorMsg is always overwritten with the preamble,
    ''' even when the record passes, so it is meaningful only when False is returned.
    ''' </summary>
    Public Function ValidateRecord(ByRef strErrorMsg As String) As Boolean
        Dim Errs As Short = 0

        strErrorMsg = "Essential data is missing.  Please select the following:  "
        ValidateRecord = True
        Try

            If frmMain.cboFrom.SelectedIndex = -1 Then
                Errs += 1 : strErrorMsg = strErrorMsg & "Departure Location" : ValidateRecord = False
            End If
            If frmMain.cboTo.SelectedIndex = -1 Then
                ' Errs counts the gaps found so far and decides the separator: with departure and
                ' type missing, the message ends "Departure Location, Aircraft Type".
                Errs += 1 : If Errs > 1 Then strErrorMsg = strErrorMsg & ", Arrival Location" Else strErrorMsg = strErrorMsg & "Arrival Location"
                ValidateRecord = False
            End If
            If frmMain.cboType.SelectedIndex = -1 Then
                Errs += 1 : If Errs > 1 Then strErrorMsg = strErrorMsg & ", Aircraft Type" Else strErrorMsg = strErrorMsg & "Aircraft Type"
                ValidateRecord = False
            End If
            If Trim(frmMain.cboTail.Text) = "" Then
                Errs += 1 : If Errs > 1 Then strErrorMsg = strErrorMsg & ", Aircraft Ident" Else strErrorMsg = strErrorMsg & "Aircraft Ident"
                ValidateRecord = False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "Validation, etc."

    ''' <summary>
    ''' Normalises the combo text to upper case without outer spaces and writes it back before any
    ''' check. Text matching no list entry exactly leads to a Yes/No prompt: Yes adds the airport
    ''' through AddNewICAO, and No fails with the same message as empty text. True means the text
    ''' was in the list or has just been added.
    ''' </summary>
    Public Function ValidICAO(ByRef cbo As ComboBox, ByRef strErrorMsg As String) As Boolean
        Dim strICAO As String = cbo.Text.ToUpper.Trim()
        Dim Resp As MsgBoxResult
        Dim newAirport As ICAOdata
        cbo.Text = strICAO

        If cbo.Text.Length = 0 Then
            ' Only a combo named cboTo gets the destination wording; any other combo is reported
            ' as the departure.
            If cbo.Name = "cboTo" Then
                strErrorMsg = "Destination location is required."
            Else
                strErrorMsg = "Departure location is required."
            End If
            Return False
        Else
            If cbo.FindStringExact(cbo.Text) = ListBox.NoMatches Then
                Resp = MsgBox("Add " & cbo.Text.ToUpper.Trim & " as a new airport?", MsgBoxStyle.YesNo, "New Airport?")
                If Resp = MsgBoxResult.Yes Then
                    newAirport = New ICAOdata
                    newAirport.Name = Trim(cbo.Text)
                    ' False is returned if the add failed.
                    If Not AddNewICAO(newAirport) Then
                        strErrorMsg = "Airport " & strICAO & " could not be added."
                        Return False
                    End If
                    cbo.Text = strICAO
                Else
                    If cbo.Name = "cboTo" Then
                        strErrorMsg = "Destination location is required."
                    Else
                        strErrorMsg = "Departure location is required."
                    End If
                    Return False
                End If
            End If
            Return True
        End If
    End Function
    ''' <summary>
    ''' Gives a new airport the next ICAOID after the current maximum and inserts it. It then
    ''' mirrors it into frmMain's tblICAO and tblICAO_1 tables so the in-memory dataset matches the
    ''' database without a reload. apt is ByRef and apt.id is set before the insert, so the caller
    ''' sees the new ID even if a later step fails.
    ''' </summary>
    Public Function AddNewICAO(ByRef apt As ICAOdata) As Boolean
        Dim intRecs As Integer
        Dim strSQL As String
        Dim Aux As New DataSet
        Dim newInd As Integer

        Try
            strSQL = "SELECT Max(tblICAO.ICAOID) AS MaxOfICAOID FROM tblICAO"
            ExecSQL(strSQL, intRecs, Aux)
            ' With rows returned, the first value plus one is used, e.g. a highest ICAOID of 41
            ' gives 42; no rows gives 1. Any error here returns False before anything is written.
            If intRecs <> 0 Then
                newInd = MakeInt(Aux.Tables(0).Rows(0).Item(0)) + 1
            Else
                newInd = 1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "New Index for tblICAO Error")
            Return False
        Finally
            Aux = Nothing
        End Try

        Try
            apt.id = newInd
            strSQL = "INSERT INTO tblICAO(ICAOID, ICAO, DateLast) VALUES("
            ' The name is trimmed and upper-cased for the database, and the UTC time is turned
            ' into text in the current culture's date format inside the quotes.
            strSQL &= newInd & ", """ & Replace(Trim(apt.Name.ToUpper), """", """""") & """, """ & Date.UtcNow & """)"
            ExecSQL(strSQL, intRecs)

            ' Both dataset tables get identical rows: the ID, the name as passed (not upper-cased
            ' here), and a second reading of the UTC time. If the INSERT succeeded but adding a
            ' row fails, the database keeps its row while False is returned.
            Dim drNew As DataRow = frmMain.objdsNORTENEX.Tables("tblICAO").NewRow()
            Dim drNew1 As DataRow = frmMain.objdsNORTENEX.Tables("tblICAO_1").NewRow()

            drNew(0) = newInd
            drNew1(0) = drNew(0)

            drNew(1) = apt.Name
            drNew1(1) = drNew(1)

            drNew(2) = Date.UtcNow
            drNew1(2) = drNew(2)
            'NOW ADD ROW TO TABLE:
            frmMain.objdsNORTENEX.tblICAO.AddtblICAORow(drNew)
            frmMain.objdsNORTENEX.tblICAO_1.AddtblICAO_1Row(drNew1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "New Index for tblICAO Error")
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Works like ValidICAO, but an unknown type is not added here. Yes opens frmAcftEdit modally
    ''' with the short name filled in and ClearForm set, and True is returned once the dialog
    ''' closes, whatever was done in it. ValidAcft is cleared at entry so a value from an earlier
    ''' call cannot carry over; this method never reads it.
    ''' </summary>
    Public Function ValidAcftType(ByRef cbo As ComboBox, ByRef strErrorMsg As String) As Boolean
        Dim Resp As MsgBoxResult
        frmMain.frmAcftEdit.ValidAcft = False
        Dim strAcftType As String = cbo.Text.ToUpper.Trim()
        cbo.Text = strAcftType

        If cbo.Text.Length = 0 Then
            strErrorMsg = "Aircraft type is required."
            Return False
        Else
            If cbo.FindStringExact(cbo.Text) = ListBox.NoMatches Then
                Resp = MsgBox("Add " & cbo.Text.ToUpper.Trim & " as a new aircraft type?", MsgBoxStyle.YesNo, "New Aircraft Type?")
                If Resp = MsgBoxResult.Yes Then
                    frmMain.frmAcftEdit.txtShortName.Text = cbo.Text.ToUpper.Trim
                    frmMain.frmAcftEdit.ClearForm = True
                    frmMain.frmAcftEdit.ShowDialog(frmMain)

                Else
                    strErrorMsg = "Aircraft type is required."
                    Return False
                End If
            End If
            Return True
        End If
    End Function
    ''' <summary>
    ''' Returns the intSeatConfig of the aircraft type whose AcftTypeName equals strType, taking the
    ''' first row if several match. No match and a failed query both give 0, since intSeat starts at
    ''' 0 and the Catch does not set it.
    ''' </summary>
    Public Function FindDisplay(ByVal strType As String) As Integer
        Dim Aux As New DataSet, intSeat As Integer, intRowReturn As Integer
        Try
            Dim strSQL As String = "SELECT tblAcftType.intSeatConfig FROM" _
                 & "(tblAcftType)WHERE (((tblAcftType.AcftTypeName)=""" & Replace(strType, """", """""") & """))"
            ExecSQL(strSQL, intRowReturn, Aux)
            If intRowReturn <> 0 Then
                intSeat = MakeInt(Aux.Tables(0).Rows(0).Item(0))
            Else
                intSeat = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Find Seat Display Error")
        End Try
        Return intSeat
    End Function
#End Region

#Region "time display style"
    ''' <summary>
    ''' Reads time-entry preferences from HKEY_LOCAL_MACHINE and shows one of three layouts on
    ''' frmMain; when the key is absent, no control changes.
    ''' </summary>
    Public Sub ConfigureTimeStyle()
        Dim strKeyVal As String
        ' OpenSubKey opens the key read-only and returns Nothing if it is absent. Missing values
        ' fall back to the defaults given to GetValue.
        Dim prefsKey As Microsoft.Win32.RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\EvroTia\\QuabeTor")

        If Not prefsKey Is Nothing Then

            ' A TimeInputStyle other than "0", "1" or "2" matches no Case, so visibility and
            ' placement stay as they were, though the block format below is still set.
            strKeyVal = prefsKey.GetValue("TimeInputStyle", "0")
            ' The places below are the designer's, scaled as the window is (Mono scales it by its
            ' font); GroupBox2, which holds the time boxes, keeps its designer width of 136 scaled.
            Dim sx As Single = frmMain.GroupBox2.Width / 136
            Select Case strKeyVal
                Case "0"
                    'Time entered as FOOT, BLOCK ON, OFF, IN AND OUT

                    frmMain.lblFlight.Visible = True
                    frmMain.txtFlight.Visible = True
                    frmMain.GroupBox2.Visible = True
                    frmMain.lblOut.Visible = True
                    frmMain.lblOff.Visible = True
                    frmMain.lblOn.Visible = True
                    frmMain.lblIn.Visible = True
                    frmMain.txtOut.Visible = True
                    frmMain.txtOff.Visible = True
                    frmMain.txtOn.Visible = True
                    frmMain.txtIn.Visible = True
                    frmMain.tbtBlock.Visible = False
                    ' Notes and crew keep their right edge at 424 (scaled) in every style: 144 + 280
                    ' in the first two, 8 + 416 when the time boxes are hidden.
                    frmMain.lblNotes.Left = 144 * sx
                    frmMain.lblNotes.Width = 280 * sx
                    frmMain.txtNotes.Left = 144 * sx
                    frmMain.txtNotes.Width = 280 * sx
                    frmMain.lblCrew.Left = 144 * sx
                    frmMain.lblCrew.Width = 280 * sx
                    frmMain.txtCrew.Left = 144 * sx
                    frmMain.txtCrew.Width = 280 * sx
                Case "1"
                    'Time entered as FOOT, BLOCK OUT AND IN

                    frmMain.lblFlight.Visible = True
                    frmMain.txtFlight.Visible = True
                    frmMain.GroupBox2.Visible = True
                    frmMain.lblOut.Visible = True
                    frmMain.lblOff.Visible = False
                    frmMain.lblOn.Visible = False
                    frmMain.lblIn.Visible = True
                    frmMain.txtOut.Visible = True
                    frmMain.txtOff.Visible = False
                    frmMain.txtOn.Visible = False
                    frmMain.txtIn.Visible = True
                    frmMain.tbtBlock.Visible = False
                    frmMain.lblNotes.Left = 144 * sx
                    frmMain.lblNotes.Width = 280 * sx
                    frmMain.txtNotes.Left = 144 * sx
                    frmMain.txtNotes.Width = 280 * sx
                    frmMain.lblCrew.Left = 144 * sx
                    frmMain.lblCrew.Width = 280 * sx
                    frmMain.txtCrew.Left = 144 * sx
                    frmMain.txtCrew.Width = 280 * sx
                Case "2"
                    'Time entered as BLOCK TIME

                    frmMain.lblFlight.Visible = False
                    frmMain.txtFlight.Visible = False
                    frmMain.GroupBox2.Visible = False
                    frmMain.lblOut.Visible = False
                    frmMain.lblOff.Visible = False
                    frmMain.lblOn.Visible = False
                    frmMain.lblIn.Visible = False
                    frmMain.txtOut.Visible = False
                    frmMain.txtOff.Visible = False
                    frmMain.txtOn.Visible = False
                    frmMain.txtIn.Visible = False
                    frmMain.tbtBlock.Visible = True
                    ' BringToFront puts the block box above any sibling that overlaps it.
                    frmMain.tbtBlock.BringToFront()
                    frmMain.tbtBlock.Enabled = True
                    frmMain.lblNotes.Left = 8 * sx
                    frmMain.lblNotes.Width = 416 * sx
                    frmMain.txtNotes.Left = 8 * sx
                    frmMain.txtNotes.Width = 416 * sx
                    frmMain.lblCrew.Left = 8 * sx
                    frmMain.lblCrew.Width = 416 * sx
                    frmMain.txtCrew.Left = 8 * sx
                    frmMain.txtCrew.Width = 416 * sx

            End Select

            'Now hide seconds fields?
            strKeyVal = prefsKey.GetValue("TimePref", "101")
            ' Only the second character of TimePref is read, as TimeDispFormats and FigureTimes
            ' read it: "1" shows tenths in the block time box. With no setting it shows H:mm, the
            ' format FigureTimes then writes.
            If Mid(strKeyVal, 2, 1) = "1" Then
                ' A TimePref shorter than two characters makes Mid return an empty string, which
                ' also selects H:mm.
                frmMain.tbtBlock.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
            Else
                frmMain.tbtBlock.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
            End If

        End If
        ' The key is closed only when it was opened. In styles 0 and 1, tbtBlock stays hidden but
        ' its display format is still set above.
        If Not prefsKey Is Nothing Then prefsKey.Close()

    End Sub
#End Region

#End Region

End Module
