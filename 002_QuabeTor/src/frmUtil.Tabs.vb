' Runs three tabs of a utility window: finding and deleting unused aircraft types, airports and
' events; editing and adding aircraft types and airport identifiers; and keeping initial time
' totals. Lists are filled by shared loader routines. Edits go from the on-screen fields into the
' object held in LastAC or LastApt, then to the save routines, while deletions go to the dataset
' on frmMain and to ExecSQL. LastAC and LastApt must be the item whose fields are on screen, so
' aircraft selection saves the previous type before showing the next, and bSavingAcft stops the
' save's own list changes from re-entering that path. Closing saves initial times, checks the
' identifier length and saves the current aircraft and airport, and is cancelled when a check
' fails.
Imports Microsoft.Win32
Imports System.ComponentModel
Imports QuabeTor.NORTENEXFunctions
Imports QuabeTor.DataClasses
Imports DataFunctions
Partial Public Class frmUtil
    Inherits System.Windows.Forms.Form

#Region "Delete tab code"


    ''' <summary>
    ''' At least one category radio button must be checked; otherwise the error provider marks the
    ''' button and nothing is loaded. The list is cleared first so that entries from a previously
    ''' searched category do not stay mixed in with the new results.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        If rbAcft.Checked = False And rbAirports.Checked = False And rbEvents.Checked = False Then
            ep1.SetError(btnFind, "Choose Aircraft, Airports, or Events First")
            Beep()
            Exit Sub
        Else
            ' An empty message removes the error icon left by an earlier failed click.
            ep1.SetError(btnFind, "")
        End If
        Cursor.Current = Cursors.WaitCursor
        clbDelete.Items.Clear()
        If rbAcft.Checked = True Then ShowUnused(UnUsed.Aircraft, Me.clbDelete)
        If rbAirports.Checked = True Then ShowUnused(UnUsed.Airports, Me.clbDelete)
        If rbEvents.Checked = True Then ShowUnused(UnUsed.Events, Me.clbDelete)
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each checked item's row is found by its id in the dataset on frmMain and deleted there, and
    ''' a DELETE statement keyed on the item's name is passed to ExecSQL. Afterwards the delete
    ''' list, any open search form's combos and this form's aircraft or airport lists are rebuilt.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim iNumDeleted As Integer
        ' With nothing checked, the error is shown and no confirmation is asked.
        If clbDelete.CheckedItems.Count = 0 Then
            ep1.SetError(btnDelete, "Choose items to delete first")
            Beep()
            Exit Sub
        Else
            ep1.SetError(btnDelete, "")
        End If
        ' Only Ok goes on; Cancel leaves the dataset and the list untouched.
        Dim nAnswer As MsgBoxResult = MsgBox("Delete selected items?", MsgBoxStyle.OKCancel, "Delete")
        If nAnswer = MsgBoxResult.Ok Then
            Dim lbI As CheckedListBox.CheckedItemCollection = Me.clbDelete.CheckedItems
            Dim objI As Object
            Dim sSQL As String
            For Each objI In lbI
                If Me.rbAcft.Checked = True Then
                    Dim objAT As New AcftType
                    objAT = CType(objI, AcftType)
                    ' Double quotes in the name are doubled to keep it inside the quoted literal:
                    ' a name 7"7 ends the statement with ="7""7")).
                    sSQL = "DELETE(tblAcftType.AcftTypeName) FROM(tblAcftType) WHERE (((tblAcftType.AcftTypeName)=""" & Replace(objAT.Name, """", """""") & """))"
                    Dim rowToDelete As DataRow
                    ' Rows.Find searches on the table's primary key, so objAT.id must be that
                    ' key's value.
                    rowToDelete = frmMain.objdsNORTENEX.tblAcftType.Rows.Find(objAT.id)
                    rowToDelete.Delete()
                End If
                If Me.rbAirports.Checked = True Then
                    Dim objApt As New ICAOdata
                    objApt = CType(objI, ICAOdata)
                    sSQL = "DELETE tblICAO.ICAO FROM tblICAO WHERE (((tblICAO.ICAO)=""" & Replace(objApt.Name, """", """""") & """))"
                    Dim rowToDelete As DataRow
                    rowToDelete = frmMain.objdsNORTENEX.tblICAO.Rows.Find(objApt.id)
                    rowToDelete.Delete()
                    ' The same id is removed from tblICAO_1 as well, so both airport tables lose
                    ' the entry.
                    rowToDelete = frmMain.objdsNORTENEX.tblICAO_1.Rows.Find(objApt.id)
                    rowToDelete.Delete()
                End If
                If Me.rbEvents.Checked = True Then
                    Dim objEvent As New EventInfo
                    objEvent = CType(objI, EventInfo)
                    sSQL = "DELETE tblEventInfo.EventName FROM(tblEventInfo) WHERE (((tblEventInfo.EventName)=""" & Replace(objEvent.Name, """", """""") & """))"
                    ' Event rows live in one of four tables picked by the event's type; any other
                    ' type still gets the SQL statement but no dataset change.
                    Select Case CInt(objI.EventType)
                        Case EventInfo.EvntType.Approach
                            Dim rowToDelete As DataRow
                            rowToDelete = frmMain.objdsNORTENEX.tblEventInfoApproach.Rows.Find(objEvent.id)
                            rowToDelete.Delete()
                        Case EventInfo.EvntType.InFlight
                            Dim rowToDelete As DataRow
                            rowToDelete = frmMain.objdsNORTENEX.tblEventInfoInFlight.Rows.Find(objEvent.id)
                            rowToDelete.Delete()
                        Case EventInfo.EvntType.Landing
                            Dim rowToDelete As DataRow
                            rowToDelete = frmMain.objdsNORTENEX.tblEventInfoLand.Rows.Find(objEvent.id)
                            rowToDelete.Delete()
                        Case EventInfo.EvntType.TakeOff
                            Dim rowToDelete As DataRow
                            rowToDelete = frmMain.objdsNORTENEX.tblEventInfoTakeOff.Rows.Find(objEvent.id)
                            rowToDelete.Delete()
                        Case Else
                            'do nothing
                    End Select
                End If
                ' A failing statement is shown in a message box and the loop goes on with the next
                ' checked item.
                Try
                    ExecSQL(sSQL, iNumDeleted)
                Catch exb As Exception
                    MsgBox(exb.Message, MsgBoxStyle.OKOnly Or MsgBoxStyle.Critical, "Delete Item Error")
                End Try
            Next objI
            ' Rebuilding from ShowUnused drops the entries just deleted.
            clbDelete.Items.Clear()
            If Me.rbAcft.Checked = True Then ShowUnused(UnUsed.Aircraft, Me.clbDelete)
            If Me.rbAirports.Checked = True Then ShowUnused(UnUsed.Airports, Me.clbDelete)
            If Me.rbEvents.Checked = True Then ShowUnused(UnUsed.Events, Me.clbDelete)
            ' The open search window's combos are reloaded, so they stop offering deleted entries.
            If Not NORTENEXFunctions.My.frmSearch Is Nothing Then
                With NORTENEXFunctions.My.frmSearch
                    LoadAcftComboListBox(.cboType, False)
                    LoadICAOComboListBox(.cboICAO, False)
                    LoadEventCombo(.cboTakeOff, EventInfo.EvntType.TakeOff)
                    LoadEventCombo(.cboFltEvent, EventInfo.EvntType.InFlight)
                    LoadEventCombo(.cboApproach, EventInfo.EvntType.Approach)
                    LoadEventCombo(.cboLand, EventInfo.EvntType.Landing)
                End With
            End If
            ' Clearing lbAcft makes its selection handler skip the save, because LastAC is no
            ' longer in the list; initACid then selects the first remaining type and the stored
            ' default again.
            If Me.rbAcft.Checked = True Then
                Me.lbAcft.Items.Clear()
                clearAcftFormFields()
                LoadAcftComboListBox(Me.lbAcft, True)
                Me.cboType.Items.Clear()
                Me.cboType.Text = ""
                LoadAcftComboListBox(Me.cboType, False)
                Me.initACid()
            End If
            If Me.rbAirports.Checked = True Then
                Me.lbICAO.Items.Clear()
                LoadICAOComboListBox(Me.lbICAO, True)
                ' The first airport is shown again, since the previous one may have been deleted.
                If Me.lbICAO.Items.Count > 0 Then Me.lbICAO.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub tbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDelete.Click
    End Sub
#End Region

#Region "Utilities Tab Code"
    ''' <summary>
    ''' Fills both aircraft controls and the airport list, picks the first aircraft and the default
    ''' type, and loads the first airport's fields so LastApt has an object for later saves.
    ''' </summary>
    Private Sub frmUtil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadAcftComboListBox(Me.lbAcft, True)
        LoadICAOComboListBox(Me.lbICAO, True)
        LoadAcftComboListBox(Me.cboType, False)
        ' The combo index is taken from the enum value, so the seat combo's items must follow the
        ' order of StCfg; ShowAcft and SaveAcft rely on the same mapping.
        Me.cboSeat.SelectedIndex = DataClasses.AcftType.StCfg.SingleSeat
        initACid()
        LoadingFormAcft = False 'for if from input screen button, enables idle processing form loading
        If lbICAO.Items.Count > 0 Then
            ' With no airports listed, LastApt keeps whatever value it already had.
            LastApt = lbICAO.Items(0)
            Me.txtAirportName.Text = LastApt.AirportName
            Me.txtICAOName.Text = LastApt.Name
        End If
        LoadAuxNames(Me)

    End Sub

    ''' <summary>
    ''' Selects the first type in lbAcft and cboType, then reads DefaultAC from a read-only machine
    ''' registry key and selects the type in cboType whose id matches it.
    ''' </summary>
    Public Sub initACid()
        Dim key As RegistryKey
        Dim strValue As String
        ' OpenSubKey returns Nothing when the key does not exist, which the check below handles by
        ' keeping the first type selected.
        key = Registry.LocalMachine.OpenSubKey("SOFTWARE\\EvroTia\\QuabeTor", False)
        If lbAcft.Items.Count > 0 Then
            lbAcft.SelectedIndex = 0
            cboType.SelectedIndex = 0
            LastAC = lbAcft.SelectedItem
        End If
        If Not key Is Nothing Then
            ' "-1" is returned when DefaultAC is absent; a stored "5" selects the combo type whose
            ' id is 5, and an id with no match leaves the earlier selection.
            strValue = CStr(key.GetValue("DefaultAC", "-1"))
            If strValue = "-1" Then
                If cboType.Items.Count > 0 Then
                    cboType.SelectedIndex = 0
                End If
            Else
                For Each obj As AcftType In cboType.Items
                    If obj.id = CInt(strValue) Then
                        cboType.SelectedItem = obj
                        Exit For
                    End If
                Next
            End If
            ' Only an opened key is closed.
            key.Close()
        End If
    End Sub

    ''' <summary>
    ''' True only while the selection handler runs SaveAcft. SaveAcft removes, reinserts and
    ''' reselects the list item, which raises SelectedIndexChanged again, and the flag makes those
    ''' nested events return at once.
    ''' </summary>
    Private bSavingAcft As Boolean

    ''' <summary>
    ''' The Contains test skips the save when LastAC has left the list, such as after the delete tab
    ''' clears and reloads it.
    ''' </summary>
    Private Sub lbAcft_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbAcft.SelectedIndexChanged
        ' In nested events ShowAcft is skipped too, so the fields being saved are not overwritten
        ' mid-save.
        If bSavingAcft Then Exit Sub
        ' The fields on screen belong to LastAC, so they are saved before another type is shown.
        If Not LastAC Is Nothing AndAlso Not lbAcft.SelectedItem Is LastAC AndAlso lbAcft.Items.Contains(LastAC) Then
            bSavingAcft = True
            Dim bSaved As Boolean = SaveAcft()
            bSavingAcft = False
            ' A failed save has already reselected LastAC, so the new item is not shown and the
            ' user's edits stay in the fields.
            If Not bSaved Then Exit Sub
        End If
        ShowAcft()
    End Sub

    ''' <summary>
    ''' Saves whichever type LastAC holds at click time, using the fields currently on screen.
    ''' </summary>
    Private Sub lbAcft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbAcft.Click
        Call SaveAcft()
    End Sub
    Private Sub lbAcft_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbAcft.MouseDown
    End Sub
    ''' <summary>
    ''' Copies the selected type into the fields and makes it LastAC last, so if anything throws,
    ''' such as having no selection, only a beep follows and LastAC is unchanged.
    ''' </summary>
    Public Sub ShowAcft()
        Try
            Dim obj As New AcftType
            obj = lbAcft.SelectedItem
            Me.lblID.Text = CStr(obj.id)
            Me.txtShortName.Text = obj.Name
            Me.txtMaker.Text = obj.Maker
            Me.txtLongName.Text = obj.LongName
            Me.chkHeavy.Checked = obj.Heavy
            Me.chkTP.Checked = obj.bTurboProp
            Me.chkMulti.Checked = obj.bMultiEngine
            Me.chkRetract.Checked = obj.Retractable
            Me.chkTurbine.Checked = obj.bTurbine
            Me.chkMil.Checked = obj.Military
            Me.chkHP.Checked = obj.HiPerf
            Me.chkFighter.Checked = obj.FighterTrainer
            ' The enum value is used directly as the combo index.
            Me.cboSeat.SelectedIndex = CInt(obj.SeatConfig)
            LastAC = obj
        Catch exa As System.Exception
            Beep()
        End Try
    End Sub

    ''' <summary>
    ''' Rejects a blank short name, or one used by a listed type with a different id than lblID, by
    ''' reselecting LastAC and returning False. Otherwise it writes the fields into LastAC, calls
    ''' SaveMyAcftInfo and refreshes the list entry. An exception gives a beep and False.
    ''' </summary>
    Public Function SaveAcft() As Boolean
        ' Trimming makes a name of only spaces count as blank.
        If Trim(MakeString(Me.txtShortName.Text)) = "" Then
            ep1.SetError(Me.txtShortName, "Aircraft Short Name cannot be blank.")
            Me.lbAcft.SelectedItem = LastAC
            Return False
        Else
            ep1.SetError(Me.txtShortName, "")
        End If
        Dim lbI As ListBox.ObjectCollection = Me.lbAcft.Items
        Dim nI As Integer = 0
        For Each obj As AcftType In lbI
            ' Example: renaming type 4 to B737 fails if type 9 is already named B737, while type 4
            ' keeping its own name passes because the ids match.
            If obj.Name = Trim(MakeString(Me.txtShortName.Text)) Then
                If CInt(Me.lblID.Text) <> obj.id Then
                    ep1.SetError(Me.txtShortName, "Aircraft Short Name must be unique.")
                    Me.lbAcft.SelectedItem = LastAC
                    Return False
                Else
                    ep1.SetError(Me.txtShortName, "")
                End If
            End If
        Next
        Try
            Cursor.Current = Cursors.WaitCursor
            ' lblID was filled by ShowAcft from this same object, so the id round-trips unchanged.
            LastAC.id = CInt(Me.lblID.Text)
            LastAC.Name = Trim(MakeString(Me.txtShortName.Text))
            LastAC.Maker = MakeString(Me.txtMaker.Text)
            LastAC.LongName = MakeString(Me.txtLongName.Text)
            LastAC.Heavy = Me.chkHeavy.Checked
            LastAC.bTurboProp = Me.chkTP.Checked
            LastAC.Military = Me.chkMulti.Checked
            LastAC.Retractable = Me.chkRetract.Checked
            LastAC.bMultiEngine = Me.chkMulti.Checked
            LastAC.bTurbine = Me.chkTurbine.Checked
            LastAC.Military = Me.chkMil.Checked
            LastAC.HiPerf = Me.chkHP.Checked
            LastAC.FighterTrainer = Me.chkFighter.Checked
            LastAC.SeatConfig = CType(Me.cboSeat.SelectedIndex, AcftType.StCfg)
            SaveMyAcftInfo(LastAC)
            Dim n As Integer = -1
            ' The item is removed and reinserted at the same index so the list redraws it with the
            ' edited name while keeping its position, and the user's selection stands. The removal
            ' moves the selection, and ShowAcft then makes another type LastAC, so the saved type is
            ' kept aside for the insert.
            n = Me.lbAcft.FindStringExact(LastAC.Name)
            ' When the name is not found, n stays -1 and the list is left as it is.
            If n <> -1 Then
                Dim picked As Object = Me.lbAcft.SelectedItem
                Dim saved As AcftType = LastAC
                Me.lbAcft.Items.Remove(saved)
                Me.lbAcft.Items.Insert(n, saved)
                Me.lbAcft.SelectedItem = picked
            End If
            Cursor.Current = Cursors.Default
        Catch exa As System.Exception
            Beep()
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Initial times for the type selected in cboType are saved first, so they are kept even if
    ''' closing is then cancelled.
    ''' </summary>
    Private Sub frmUtil_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        SaveInitialAcftTimes(CType(cboType.SelectedItem, AcftType))
        ' The limit is checked on trimmed text here. Closing is cancelled and the airports tab is
        ' shown so the error is visible.
        If Len(Me.txtICAOName.Text.Trim) > 6 Then
            Beep()
            ep1.SetError(Me.txtICAOName, "No more than 6 characters for ICAO Identifiers")
            Me.tbMain.SelectedIndex = 1
            e.Cancel = True
            Exit Sub
        End If
        ' With no aircraft listed, the aircraft save is skipped and cannot block closing.
        If lbAcft.Items.Count > 0 AndAlso Not SaveAcft() Then
            Beep()
            e.Cancel = True
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        ' Any exception from the airport save is swallowed, so it does not stop the form from
        ' closing.
        Try
            ' Identifiers are stored in upper case, matching how lbICAO_SelectedIndexChanged shows
            ' them.
            LastApt.Name = MakeString(Me.txtICAOName.Text.ToUpper)
            LastApt.AirportName = MakeString(Me.txtAirportName.Text)
            SaveICAOInfo(LastApt)
        Catch excd As System.Exception
            'do nothing
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Heavy implies multi-engine and retractable, and clears Fighter; unchecking Heavy changes no
    ''' other box.
    ''' </summary>
    Private Sub chkHeavy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHeavy.CheckedChanged
        If chkHeavy.Checked = True Then
            chkFighter.Checked = False
            chkMulti.Checked = True
            Me.chkRetract.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Fighter implies military, retractable and high performance; clearing it leaves those boxes
    ''' as they are.
    ''' </summary>
    Private Sub chkFighter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFighter.CheckedChanged
        If chkFighter.Checked = True Then
            chkMil.Checked = True
            chkRetract.Checked = True
            chkHP.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Turbine and turboprop exclude each other. Clearing chkTP raises its handler, which acts only
    ''' on a checked box, so the pair settles without looping.
    ''' </summary>
    Private Sub chkTurbine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTurbine.CheckedChanged
        If Me.chkTurbine.Checked = True Then Me.chkTP.Checked = False
    End Sub

    ''' <summary>
    ''' Mirror of the turbine rule: checking turboprop clears turbine, whose handler then does
    ''' nothing.
    ''' </summary>
    Private Sub chkTP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTP.CheckedChanged
        If Me.chkTP.Checked Then Me.chkTurbine.Checked = False
    End Sub

    ''' <summary>
    ''' The current type is saved first, and a failed save stops the add. Then a free placeholder
    ''' name is chosen, the fields are cleared, and a type built from them is listed only if
    ''' AddNewAcftInfo reports success.
    ''' </summary>
    Private Sub btnAddAcft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAcft.Click
        If Not SaveAcft() Then Exit Sub
        Try
            Dim lbI As ListBox.ObjectCollection = Me.lbAcft.Items
            Dim nI As Integer = 0
            For Each obj As AcftType In lbI
                ' Counts names that begin with NewAircraft, such as NewAircraft00 or NewAircraftX.
                If Mid(obj.Name, 1, 11) = "NewAircraft" Then
                    nI += 1
                End If
            Next
            ' Numbers start from a count of existing "NewAircraft" names, move past any name already
            ' listed, and are padded to two digits: 0 gives NewAircraft00, 3 gives NewAircraft03, 12
            ' gives NewAircraft12.
            Do
                ' Example: with NewAircraft00 and NewAircraft02 listed, the count is 2,
                ' NewAircraft02 is found taken, and NewAircraft03 is used.
                Me.txtShortName.Text = "NewAircraft" & IIf(Len(CStr(nI)) = 1, "0" & CStr(nI), CStr(nI))
                nI += 1
            Loop While Me.lbAcft.FindStringExact(Me.txtShortName.Text) <> ListBox.NoMatches
            Me.txtMaker.Text = ""
            Me.txtLongName.Text = ""
            ' Unchecking raises the CheckedChanged handlers above, which act only on checked
            ' boxes, so clearing does not re-check anything.
            Me.chkHeavy.Checked = False
            Me.chkTP.Checked = False
            Me.chkMulti.Checked = False
            Me.chkRetract.Checked = False
            Me.chkTurbine.Checked = False
            Me.chkMil.Checked = False
            Me.chkHP.Checked = False
            Me.chkFighter.Checked = False
            Dim objAcftType As New AcftType
            objAcftType.Name = MakeString(Me.txtShortName.Text)
            objAcftType.Maker = MakeString(Me.txtMaker.Text)
            objAcftType.LongName = MakeString(Me.txtLongName.Text)
            objAcftType.Heavy = Me.chkHeavy.Checked
            objAcftType.bTurboProp = Me.chkTP.Checked
            objAcftType.Military = Me.chkMulti.Checked
            objAcftType.bMultiEngine = Me.chkMulti.Checked
            objAcftType.Retractable = Me.chkRetract.Checked
            objAcftType.bTurbine = Me.chkTurbine.Checked
            objAcftType.Military = Me.chkMil.Checked
            objAcftType.HiPerf = Me.chkHP.Checked
            objAcftType.FighterTrainer = Me.chkFighter.Checked
            ' The seat setting comes from the combo's current selection, which is not reset for a
            ' new type.
            objAcftType.SeatConfig = CType(Me.cboSeat.SelectedIndex, DataClasses.AcftType.StCfg)
            ' LastAC is set before the item is selected, so the selection handler sees it as
            ' already current and shows it without saving another type.
            If AddNewAcftInfo(objAcftType) Then
                LastAC = objAcftType
                Me.lbAcft.Items.Add(objAcftType)
                Me.lbAcft.SelectedItem = objAcftType
            End If
        Catch exb As System.Exception
            Beep()
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Empties the text and check boxes, but leaves lblID and the seat combo as they are.
    ''' </summary>
    Sub clearAcftFormFields()
        Me.txtShortName.Text = ""
        Me.txtMaker.Text = ""
        Me.txtLongName.Text = ""
        Me.chkHeavy.Checked = False
        Me.chkTP.Checked = False
        Me.chkMulti.Checked = False
        Me.chkRetract.Checked = False
        Me.chkTurbine.Checked = False
        Me.chkMil.Checked = False
        Me.chkHP.Checked = False
        Me.chkFighter.Checked = False
    End Sub
    ''' <summary>
    ''' Checks the untrimmed identifier length, saves the current airport and refreshes its entry,
    ''' then adds an airport with an ICAOnn placeholder name. Any exception gives a beep and ends
    ''' the add.
    ''' </summary>
    Private Sub btnAddICAO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddICAO.Click
        If Len(Me.txtICAOName.Text) > 6 Then
            ep1.SetError(Me.txtICAOName, "No more than 6 characters for ICAO Identifiers")
            Me.lbICAO.SelectedItem = LastApt
            Beep()
            Exit Sub
        Else
            ep1.SetError(Me.txtICAOName, "")
        End If
        Try
            Cursor.Current = Cursors.WaitCursor
            LastApt.Name = MakeString(Me.txtICAOName.Text.ToUpper)
            LastApt.AirportName = MakeString(Me.txtAirportName.Text)
            If SaveICAOInfo(LastApt) Then
                ' The list entry at the saved name's position is replaced so it shows the edited
                ' values; if the name is not found, index -1 throws and the catch below beeps and
                ' stops the add.
                Me.lbICAO.Items.Item(Me.lbICAO.FindStringExact(LastApt.Name)) = LastApt
            End If
            Cursor.Current = Cursors.Default
        Catch exa As System.Exception
            Beep()
            Exit Sub
        End Try
        Try
            Dim lbI As ListBox.ObjectCollection = Me.lbICAO.Items
            Dim nI As Integer = 0
            For Each obj As ICAOdata In lbI
                ' Names are counted by their first four characters; with three such names the new
                ' identifier is ICAO03.
                If Mid(obj.Name, 1, 4) = "ICAO" Then
                    nI += 1
                End If
            Next
            ' Single digits are padded: 9 gives ICAO09, 10 gives ICAO10.
            Me.txtICAOName.Text = "ICAO" & IIf(Len(CStr(nI)) = 1, "0" & CStr(nI), CStr(nI))
            Me.txtAirportName.Text = ""
            Dim objICAO As New ICAOdata
            objICAO.Name = MakeString(Me.txtICAOName.Text.ToUpper)
            objICAO.AirportName = MakeString(Me.txtAirportName.Text)
            If AddNewICAO(objICAO) Then
                Me.lbICAO.Items.Add(objICAO)
                Me.lbICAO.SelectedItem = objICAO
            End If
        Catch exa As System.Exception
            Beep()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Shows the selected airport and makes it LastApt. No save happens here; airport edits are
    ''' written on Click, on adding and on closing. With no selection, the access on Nothing throws
    ''' and only a beep follows.
    ''' </summary>
    Private Sub lbICAO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbICAO.SelectedIndexChanged
        Try
            Dim obj As New ICAOdata
            obj = lbICAO.SelectedItem
            Me.txtICAOName.Text = obj.Name.ToUpper
            Me.txtAirportName.Text = obj.AirportName
            LastApt = obj
        Catch exa As System.Exception
            Beep()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the fields into whichever airport LastApt holds and refreshes its list entry. An
    ''' identifier over six characters instead reselects LastApt and shows the error.
    ''' </summary>
    Private Sub lbICAO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbICAO.Click
        If Len(Me.txtICAOName.Text) > 6 Then
            ep1.SetError(Me.txtICAOName, "No more than 6 characters for ICAO Identifiers")
            Me.lbICAO.SelectedItem = LastApt
            Beep()
            Exit Sub
        Else
            ep1.SetError(Me.txtICAOName, "")
        End If
        Try
            Cursor.Current = Cursors.WaitCursor
            LastApt.Name = MakeString(Me.txtICAOName.Text.ToUpper)
            LastApt.AirportName = MakeString(Me.txtAirportName.Text)
            If SaveICAOInfo(LastApt) Then
                Me.lbICAO.Items.Item(Me.lbICAO.FindStringExact(LastApt.Name)) = LastApt
            End If
            Cursor.Current = Cursors.Default
        Catch exa As System.Exception
            Beep()
        End Try
    End Sub

    Private Sub txtICAOName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtICAOName.Validating

    End Sub

    Private Sub tbAirport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAirport.Click

    End Sub

    Private Sub tbAcft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAcft.Click
    End Sub

    Private Sub tbInitialTimes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbInitialTimes.Click

    End Sub


    ''' <summary>
    ''' An index of -1 means no type is selected, so there are no initial times to show.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        If cboType.SelectedIndex <> -1 Then
            ShowInitialAcftTimes(CType(cboType.SelectedItem, AcftType))
        End If
    End Sub
    ''' <summary>
    ''' Saves the initial times for the type selected at click time.
    ''' </summary>
    Private Sub cboType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.Click
        If cboType.SelectedIndex <> -1 Then
            SaveInitialAcftTimes(CType(cboType.SelectedItem, AcftType))
        End If
    End Sub
#End Region

#Region "PIC Time checkChanged"
    ''' <summary>
    ''' Any of the fifteen PIC boxes toggling recomputes the PIC total from addPICInitVals.
    ''' </summary>
    Private Sub PICCheckedChanaged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged, cb2.CheckedChanged, _
    cb3.CheckedChanged, cb4.CheckedChanged, cb5.CheckedChanged, cb6.CheckedChanged, cb7.CheckedChanged, cb8.CheckedChanged, cb9.CheckedChanged, _
    cb10.CheckedChanged, cb11.CheckedChanged, cb12.CheckedChanged, cb13.CheckedChanged, cb14.CheckedChanged, cb15.CheckedChanged
        Me.tbtPICTotal.ValueMinutes = addPICInitVals()
    End Sub
    ''' <summary>
    ''' Same rule for the fifteen SIC boxes and the SIC total.
    ''' </summary>
    Private Sub SICCheckedChanaged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSIC1.CheckedChanged, cbSIC2.CheckedChanged, _
    cbSIC3.CheckedChanged, cbSIC4.CheckedChanged, cbSIC5.CheckedChanged, cbSIC6.CheckedChanged, cbSIC7.CheckedChanged, cbSIC8.CheckedChanged, cbSIC9.CheckedChanged, _
    cbSIC10.CheckedChanged, cbSIC11.CheckedChanged, cbSIC12.CheckedChanged, cbSIC13.CheckedChanged, cbSIC14.CheckedChanged, cbSIC15.CheckedChanged
        Me.tbtSICTotal.ValueMinutes = addSICInitVals()
    End Sub
    ''' <summary>
    ''' Same rule for the fifteen Other boxes and the Other total.
    ''' </summary>
    Private Sub OtherCheckedChanaged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbO1.CheckedChanged, cbO2.CheckedChanged, _
    cbO3.CheckedChanged, cbO4.CheckedChanged, cbO5.CheckedChanged, cbO6.CheckedChanged, cbO7.CheckedChanged, cbO8.CheckedChanged, cbO9.CheckedChanged, _
    cbO10.CheckedChanged, cbO11.CheckedChanged, cbO12.CheckedChanged, cbO13.CheckedChanged, cbO14.CheckedChanged, cbO15.CheckedChanged
        Me.tbtOTotal.ValueMinutes = addOtherInitVals()
    End Sub
#End Region

#Region "PIc Time Textbox Time, Add new row when values change"
#Region "Events"

    ''' <summary>
    ''' The total is recomputed only when cb1, the box paired with the night field, is checked.
    ''' AddRowsWhenMinutesChange runs with the field's tbtNames value either way.
    ''' </summary>
    Private Sub tbtPICNight_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICNight.ValueMnPropChanged
        If cb1.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.Night)
    End Sub
    ''' <summary>
    ''' IFR is paired with cb2; the other fields below follow the same pattern, each paired with the
    ''' next box in turn.
    ''' </summary>
    Private Sub tbtPICIFR_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICIFR.ValueMnPropChanged
        If cb2.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.IFR)
    End Sub
    Private Sub tbtPICXCountry_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICXCountry.ValueMnPropChanged
        If cb3.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.XCountry)
    End Sub
    Private Sub tbtPICSolo_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICSolo.ValueMnPropChanged
        If cb4.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.Solo)
    End Sub
    Private Sub tbtPICDualR_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICDualR.ValueMnPropChanged
        If cb5.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.DualR)
    End Sub
    Private Sub tbtPICSimIFR_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICSimIFR.ValueMnPropChanged
        If cb6.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.SimIFR)
    End Sub

    ''' <summary>
    ''' Formation is paired with cb7.
    ''' </summary>
    Private Sub tbtPICFormation_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICFormation.ValueMnPropChanged
        If cb7.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.Formation)
    End Sub
    Private Sub tbtPICSimulator_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICSimulator.ValueMnPropChanged
        If cb8.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.Simulator)
    End Sub
    ''' <summary>
    ''' The first custom field is paired with cb9.
    ''' </summary>
    Private Sub tbtPICCust01_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICCust01.ValueMnPropChanged
        If cb9.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.Cust01)
    End Sub
    Private Sub tbtPICCust02_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICCust02.ValueMnPropChanged
        If cb10.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.Cust02)
    End Sub
    Private Sub tbtPICPrimary_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICPrimary.ValueMnPropChanged
        If cb11.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.Primary)
    End Sub
    ''' <summary>
    ''' Secondary is paired with cb12, the last pairing here; cb13 to cb15 change the total only
    ''' through their own CheckedChanged events.
    ''' </summary>
    Private Sub tbtPICSecondary_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICSecondary.ValueMnPropChanged
        If cb12.Checked Then
            tbtPICTotal.ValueMinutes = addPICInitVals()
        End If
        AddRowsWhenMinutesChange(tbtNames.Secondary)
    End Sub
#End Region
#End Region

End Class
