' Builds SQL text and fills Windows Forms controls for the logbook screens. ChooseTimeAloftFilters
' produces a WHERE clause for a flight-date window, and SetupCheckBoxes copies period flags onto
' the frmTotals check boxes. The Load routines each run a SELECT through ExecSQL, which hands back
' a row count and a DataTable. On zero rows they return without touching the control; otherwise
' they clear it and add one typed object per row. LoadPICCombo needs no database and always adds
' the same two entries.
Partial Module NORTENEXFunctions
    Public Function ChooseTimeAloftFilters(ByVal Minus48 As DateTime, ByVal Plus48 As DateTime, ByVal rule As ALROLIOUserPrefRules) As String
        Dim USCulture As New System.Globalization.CultureInfo("en-US")

        Dim SMinus48, sPlus48 As String
        ' The en-US culture keeps month abbreviations in English on any machine, so the #…# date
        ' literals read the same everywhere.
        SMinus48 = Minus48.ToString("dd MMM yyyy HH:mm", USCulture)
        sPlus48 = Plus48.ToString("dd MMM yyyy HH:mm", USCulture)

        ' Both date bounds are inclusive, and military aircraft types and deadhead legs are always
        ' excluded; the text ends with a semicolon, so it must be the last clause of the query.
        Return "WHERE (((tblFlightLogPPC.dteDate)>=#" & _
               SMinus48 & "# " & _
               "And (tblFlightLogPPC.dteDate)<=#" & _
               sPlus48 & "#) " & _
               "AND ((tblAcftType.booMilitary)=False) " & _
               "AND ((tblFlightLogPPC.booDeadhead)=False));"

    End Function
    ''' <summary>
    ''' Maps True to "1" and False to "0", for building SQL or flag strings.
    ''' </summary>
    Public Function bit(ByVal b As Boolean) As String
        If b Then Return "1" Else Return "0"
    End Function
    ''' <summary>
    ''' Reads only elements 0, 4 and 8, so P needs at least nine entries or this throws; 0 drives
    ''' the general group, 4 the military group (civil flags), 8 the user group.
    ''' </summary>
    Public Sub SetupCheckBoxes(ByVal P As DataClasses.PeriodInfo())
        With My.frmTotals
            .chkUseMilTime.Checked = P(0).IncludeMil
            .chkUseDeadhead.Checked = P(0).IncludeDeadhead
            .chkOnlyDeadhead.Checked = P(0).OnlyDeadHead
            .chkOnlyMil.Checked = P(0).OnlyMil
            .chkMilCivil.Checked = P(4).IncludeCivil
            .chkMilDeadHead.Checked = P(4).IncludeDeadhead
            .chkMilOnlyDeadHead.Checked = P(4).OnlyDeadHead
            .chkMilOnlyCivil.Checked = P(4).OnlyCivil
            .chkUserIncMil.Checked = P(8).IncludeMil
            .chkUserIncDeadHead.Checked = P(8).IncludeDeadhead
            .chkUserOnlyDeadHead.Checked = P(8).OnlyDeadHead
            .chkUserOnlyMil.Checked = P(8).OnlyMil
        End With
    End Sub

    Public Sub LoadAcftComboListBox(ByRef cbo As Object, ByVal AllInfo As Boolean)

        Dim cnt As Integer
        Dim dt As DataTable
        Dim iloop As Integer
        Dim sCMD As String = "SELECT  tblAcftType.* " & _
                             "FROM tblAcftType " & _
                             "ORDER BY tblAcftType.AcftTypeName"
        ' cbo is late-bound, so the later Items calls resolve at run time; anything that is not a
        ' ComboBox is cast as a ListBox, and any other control type throws InvalidCastException
        ' here.
        If cbo.GetType Is GetType(ComboBox) Then
            cbo = CType(cbo, ComboBox)
        Else
            cbo = CType(cbo, ListBox)
        End If
        ExecSQL(sCMD, cnt, dt)

        ' With no rows the control keeps its previous items instead of being emptied.
        If cnt <= 0 Then Exit Sub
        cbo.Items.Clear()
        For iloop = 0 To cnt - 1
            Dim t As New DataClasses.AcftType
            t.Name = MakeString(dt.Rows(iloop).Item("AcftTypeName"))
            t.SeatConfig = MakeInt(dt.Rows(iloop).Item("intSeatConfig"))
            t.id = dt.Rows(iloop).Item("AcftTypeID")
            ' With AllInfo False only name, seat configuration and id are set, and the remaining
            ' fields stay at their defaults.
            If AllInfo Then
                t.Heavy = dt.Rows(iloop).Item("booHeavy")
                t.bMultiEngine = dt.Rows(iloop).Item("booMultiEngine")
                t.bTurbine = dt.Rows(iloop).Item("booTurbine")
                t.HiPerf = dt.Rows(iloop).Item("booHighPerformance")
                t.bTurboProp = dt.Rows(iloop).Item("booTurboProp")
                t.Retractable = dt.Rows(iloop).Item("booRetractable")
                t.Military = dt.Rows(iloop).Item("booMilitary")
                t.FighterTrainer = dt.Rows(iloop).Item("booFighter")
                t.LongName = MakeString(dt.Rows(iloop).Item("txtLongAcftName"))
                t.Maker = MakeString(dt.Rows(iloop).Item("txtActMaker"))
            End If
            ' The control holds the AcftType object itself and displays it through its ToString
            ' unless a DisplayMember is set.
            cbo.Items.Add(t)
        Next
    End Sub

    Public Sub LoadICAOComboListBox(ByRef cbo As Object, ByVal LoadAllInfo As Boolean)
        Dim cnt As Integer
        Dim dt As DataTable
        Dim iloop As Integer
        Dim sCMD As String = "SELECT tblICAO.ICAOID, tblICAO.ICAO, tblICAO.DateLast, tblICAO.AirportName " & _
                             "FROM tblICAO ORDER BY tblICAO.ICAO"
        If cbo.GetType Is GetType(ComboBox) Then
            cbo = CType(cbo, ComboBox)
        Else
            cbo = CType(cbo, ListBox)
        End If

        ExecSQL(sCMD, cnt, dt)

        ' As with aircraft types, an empty table leaves the existing list untouched.
        If cnt <= 0 Then Exit Sub
        cbo.Items.Clear()
        For iloop = 0 To cnt - 1
            Dim t As New DataClasses.ICAOdata
            t.Name = dt.Rows(iloop).Item("ICAO")
            t.id = MakeInt(dt.Rows(iloop).Item("ICAOID"))
            If LoadAllInfo Then
                t.AirportName = MakeString(dt.Rows(iloop).Item("AirportName"))
                t.DateLast = MakeDate(dt.Rows(iloop).Item("DateLast"))
            End If
            cbo.Items.Add(t)
        Next
    End Sub

    Public Sub LoadEventCombo(ByRef cbo As ComboBox, ByVal e As DataClasses.EventInfo.EvntType)

        Dim cnt As Integer
        Dim dt As DataTable
        Dim iloop As Integer
        ' CStr turns the enum into its numeric value, so a member with value 2 yields
        ' "EventType)=2".
        Dim sCMD As String = "SELECT tblEventInfo.EventInfoID, tblEventInfo.EventName " & _
                             "FROM tblEventInfo " & _
                             "WHERE (((tblEventInfo.EventType)=" & CStr(e) & "));"

        ExecSQL(sCMD, cnt, dt)

        If cnt <= 0 Then Exit Sub
        cbo.Items.Clear()
        For iloop = 0 To cnt - 1
            Dim t As New DataClasses.EventInfo
            t.Name = dt.Rows(iloop).Item("EventName")
            t.id = MakeInt(dt.Rows(iloop).Item("EventInfoID"))
            cbo.Items.Add(t)
        Next
    End Sub
    ''' <summary>
    ''' Clears unconditionally and adds PIC then SIC, so index 0 is PIC and index 1 is SIC.
    ''' </summary>
    Public Sub LoadPICCombo(ByRef cbo As ComboBox)
        cbo.Items.Clear()
        Dim t As New DataClasses.PICType
        t.id = DataClasses.PICType.CmdType.PIC
        cbo.Items.Add(t)
        ' A fresh instance is required; reusing t would add the same object twice, and both
        ' entries would show SIC.
        t = New DataClasses.PICType
        t.id = DataClasses.PICType.CmdType.SIC
        cbo.Items.Add(t)
    End Sub

End Module
