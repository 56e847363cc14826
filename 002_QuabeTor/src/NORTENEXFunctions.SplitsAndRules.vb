Imports System.Data.OleDb
Imports CanvasObjects.CommonCanvas
Imports System.Drawing.Drawing2D
Imports TimeCanvas
Imports ADODB
Partial Module NORTENEXFunctions

    ''' <summary>
    ''' Block time is split into primary, secondary and other. An odd unit left over goes to
    ''' primary, so primary is never smaller than secondary. Outputs are in the unit chosen by
    ''' TimeString: tenths of an hour when True, minutes when False.
    ''' </summary>
    Public Function SplitTimes(ByVal AddSecNOther As Boolean, ByRef intShare As Integer, ByRef strPrim As String, ByRef strSec As String, ByRef strOther As String, ByVal TimeString As Boolean) As Boolean
        '----------------------------------------------------------------------------------------
        'Returns False if Blocktime is blank or unset
        ' Normal Use:
        ' Returns True and fills the three variables with the approproiate calculations
        '  InShare = number of crew members sharing the flight (1..3)
        '  int blocktime = blocktime of flight
        '  strPrim = Primary time
        '  strSec  = Secondary Time
        '  strOther = Other time
        Dim divisor As Double
        Dim Dsec, Dprim, DOther As Double
        Dim remainder As Object
        Dim lshare As Object
        Dim shareRemainder As Object

        ' A value of -1 means block time is unset. On this early False return the ByRef strings
        ' are not touched.
        If frmMain.txtBlock.Text = "" Or frmMain.tbtBlock.ValueMinutes = -1 Then Return False
        Dim intBlock As Integer

        ' Block time is counted in tenths, so the shares are whole tenths. A block of 1.7 hours
        ' becomes 17, which a two-way split gives as 9 and 8.
        If TimeString Then
            'Split time based on total tenths hours
            intBlock = CDbl(TimeFunctions.MinutesToHoursTenths(TimeFunctions.OffToOnMinutes(frmMain.txtOut.TimeString, frmMain.txtIn.TimeString), False)) * 10
        Else
            'Split time based on hours AND minutes
            intBlock = TimeFunctions.OffToOnMinutes(frmMain.txtOut.TimeString, frmMain.txtIn.TimeString)
        End If


        ' Any intShare other than 1 or 2 takes the three-way path, including values above 3.
        ' Callers must pass at least 1: zero lands here too, and the Mod by intShare below would
        ' then divide by zero.
        Select Case intShare
            Case 1
                lshare = 1
            Case 2
                lshare = 2
            Case Else
                lshare = 3
        End Select
        'Determine how big each share will be
        remainder = intBlock Mod lshare
        ' The three-way branch divides by intShare itself, not lshare. For intShare above 3 the
        ' share size follows intShare.
        shareRemainder = intBlock Mod intShare

        ' lShare is actually a share modifier.
        '   intShare = 1 then lshare = 1; intShare = 2 then lshare = 2
        '   any other intShare then lshare = 3 (The normal case for 3-share division)

        Select Case lshare
            Case 1 ' single share, all of the time is primary
                Dprim = intBlock : Dsec = 0
            Case 2 ' standard split
                If remainder = 0 Then
                    Dprim = intBlock / 2 : Dsec = intBlock / 2
                Else
                    ' Primary takes the odd unit. A block of 7 gives primary 4 and secondary 3.
                    Dprim = (intBlock + remainder) / 2
                    Dsec = (intBlock - remainder) / 2
                End If
            Case 3
                Select Case shareRemainder
                    Case 0
                        'any circumstances here?   Flight splits evenly over 3, leaves shared time unchanged to rem
                        Dprim = intBlock / intShare : Dsec = intBlock / intShare
                    Case 1
                        ' With a remainder of 1 only primary rounds up. A block of 10 over 3 gives
                        ' primary 4 and secondary 3, leaving 3 for other.
                        Dprim = (intBlock + (intShare - shareRemainder)) / intShare
                        Dsec = (intBlock - 1) / intShare
                    Case Else
                        '2 takes all of bonus
                        Dprim = (intBlock + (intShare - shareRemainder)) / intShare
                        ' When the remainder is more than half a share, secondary rounds up as
                        ' well. A block of 11 over 3 gives primary 4 and secondary 4, leaving 3
                        ' for other.
                        If intShare / 2 < shareRemainder Then
                            Dsec = (intBlock + (intShare - shareRemainder)) / intShare
                        Else
                            Dsec = (intBlock - shareRemainder) / intShare
                        End If
                End Select
                '1 takes all of bonus
        End Select
        ' With AddSecNOther, secondary is folded into other. A block of 10 over 3 gives primary 4
        ' and other 6.
        If AddSecNOther Then
            DOther = intBlock - Dprim : Dsec = 0
        Else
            DOther = intBlock - (Dprim * 10 + Dsec * 10)
            DOther = intBlock - (Dprim + Dsec)
        End If
        strPrim = CStr(Dprim) : strSec = Dsec : strOther = DOther
        Return True
    End Function
    '---------------------------------------------------
    Public Sub UpdateTotals(ByRef P() As DataClasses.PeriodInfo, ByVal inDate As Date)

        Dim highlightColor As Color = Color.LightBlue
        Dim c2 As Color = Color.LightGray
        Dim c1 As Color = Color.LemonChiffon
        ' this code is being marked for deletion
        ' the code is based on talking to the textCanvas
        'OK, since we have lots of free time here, build the upddate code to go through the totals form and fix it
        ' based on p(.intervalname and num)
        'dtv121 items 0-3

        LoadAllRules(P)
        ' Each row is tinted and repainted before FFTIP runs, so the row being worked on shows
        ' while it computes. It is then set back to ControlLight.
        frmTotals.dtv121.Items(0).TextBackColor = highlightColor : frmTotals.dtv121.Refresh()
        ' LoadAllRules has just reloaded P from the table, so any values the caller held in P are
        ' replaced. P must have at least 12 entries.
        frmTotals.dtv121.Items(0).Text = FFTIP(P(0), inDate, False, ALROLIOUserPrefRules.FAR121)
        frmTotals.dtv121.Items(0).TextBackColor = SystemColors.ControlLight
        frmTotals.dtv121.Items(1).TextBackColor = highlightColor : frmTotals.dtv121.Refresh()
        frmTotals.dtv121.Items(1).Text = FFTIP(P(1), inDate, False, ALROLIOUserPrefRules.FAR121)
        frmTotals.dtv121.Items(1).TextBackColor = SystemColors.ControlLight
        frmTotals.dtv121.Items(2).TextBackColor = highlightColor : frmTotals.dtv121.Refresh()
        frmTotals.dtv121.Items(2).Text = FFTIP(P(2), inDate, False, ALROLIOUserPrefRules.FAR121)
        frmTotals.dtv121.Items(2).TextBackColor = SystemColors.ControlLight
        frmTotals.dtv121.Items(3).TextBackColor = highlightColor : frmTotals.dtv121.Refresh()
        frmTotals.dtv121.Items(3).Text = FFTIP(P(3), inDate, False, ALROLIOUserPrefRules.FAR121)
        frmTotals.dtv121.Items(3).TextBackColor = SystemColors.ControlLight
        frmTotals.dtv121.Refresh()

        '    dtvMil items 0-3
        frmTotals.dtvMil.Items(0).TextBackColor = highlightColor : frmTotals.dtvMil.Refresh()
        ' Military rows use P(4)..P(7). The user rows below use P(8)..P(11).
        frmTotals.dtvMil.Items(0).Text = FFTIP(P(4), inDate, False, ALROLIOUserPrefRules.USMil)
        frmTotals.dtvMil.Items(0).TextBackColor = SystemColors.ControlLight
        frmTotals.dtvMil.Items(1).TextBackColor = highlightColor : frmTotals.dtvMil.Refresh()
        frmTotals.dtvMil.Items(1).Text = FFTIP(P(5), inDate, False, ALROLIOUserPrefRules.USMil)
        frmTotals.dtvMil.Items(1).TextBackColor = SystemColors.ControlLight
        frmTotals.dtvMil.Items(2).TextBackColor = highlightColor : frmTotals.dtvMil.Refresh()
        frmTotals.dtvMil.Items(2).Text = FFTIP(P(6), inDate, False, ALROLIOUserPrefRules.USMil)
        frmTotals.dtvMil.Items(2).TextBackColor = SystemColors.ControlLight
        frmTotals.dtvMil.Items(3).TextBackColor = highlightColor : frmTotals.dtvMil.Refresh()
        frmTotals.dtvMil.Items(3).Text = FFTIP(P(7), inDate, False, ALROLIOUserPrefRules.USMil)
        frmTotals.dtvMil.Items(3).TextBackColor = SystemColors.ControlLight
        frmTotals.dtvMil.Refresh()


        '    dtvUser items 0-3
        frmTotals.dtvUser.Items(0).TextBackColor = highlightColor : frmTotals.dtvUser.Refresh()
        frmTotals.dtvUser.Items(0).Text = FFTIP(P(8), inDate, False, ALROLIOUserPrefRules.User)
        frmTotals.dtvUser.Items(0).TextBackColor = SystemColors.ControlLight
        frmTotals.dtvUser.Items(1).TextBackColor = highlightColor : frmTotals.dtvUser.Refresh()
        frmTotals.dtvUser.Items(1).Text = FFTIP(P(9), inDate, False, ALROLIOUserPrefRules.User)
        frmTotals.dtvUser.Items(1).TextBackColor = SystemColors.ControlLight
        frmTotals.dtvUser.Items(2).TextBackColor = highlightColor : frmTotals.dtvUser.Refresh()
        frmTotals.dtvUser.Items(2).Text = FFTIP(P(10), inDate, False, ALROLIOUserPrefRules.User)
        frmTotals.dtvUser.Items(2).TextBackColor = SystemColors.ControlLight
        frmTotals.dtvUser.Items(3).TextBackColor = highlightColor : frmTotals.dtvUser.Refresh()
        frmTotals.dtvUser.Items(3).Text = FFTIP(P(11), inDate, False, ALROLIOUserPrefRules.User)
        frmTotals.dtvUser.Items(3).TextBackColor = SystemColors.ControlLight
        frmTotals.dtvUser.Refresh()

    End Sub
    '---------------------------------------------------
    Public Sub LoadRules(ByRef P() As DataClasses.PeriodInfo, ByVal bReset As Boolean)
        'Fill Period totals array with information from the Database
        Dim nextfield(3) As Object
        Dim myDS As New DataSet
        Dim strSQL As String = "SELECT tblUserPref.* " & _
                               "FROM tblUserPref " & _
                               "WHERE (((tblUserPref.PrefID)>=9 And (tblUserPref.PrefID)<=20));"
        'Grab the preference information from the db and store it into the array.
        Dim pos, Records, el As Integer
        ' Row el must hold PrefID el+9, because rows are read by position 0..11. Fewer than 12
        ' rows makes Rows(el) throw.
        DataFunctions.ExecSQL(strSQL, Records, myDS)

        ' With bReset and stored rows present, only Num, Interval, Max, ZeroOnNew and bHHmm return
        ' to defaults. The filter flags keep their values and nothing is written, so
        ' savePeriodInfo must run to keep the reset.
        If Records = 0 Or bReset Then
            'Record from this select are the 12 extended period totals
            P(0).Num = 24 : P(0).Interval = DataClasses.PeriodInfo.Pinfo.Hour : P(0).Max = 8 : P(0).ZeroOnNew = False : P(0).bHHmm = True
            P(1).Num = 7 : P(1).Interval = DataClasses.PeriodInfo.Pinfo.Day : P(1).Max = 30 : P(1).ZeroOnNew = False : P(1).bHHmm = True
            P(2).Num = 1 : P(2).Interval = DataClasses.PeriodInfo.Pinfo.Month : P(2).Max = 100 : P(2).ZeroOnNew = False : P(2).bHHmm = True
            P(3).Num = 1 : P(3).Interval = DataClasses.PeriodInfo.Pinfo.Year : P(3).Max = 1000 : P(3).ZeroOnNew = True : P(3).bHHmm = True

            P(4).Num = 30 : P(4).Interval = DataClasses.PeriodInfo.Pinfo.Day : P(4).Max = 125 : P(4).ZeroOnNew = False : P(4).bHHmm = False
            P(5).Num = 60 : P(5).Interval = DataClasses.PeriodInfo.Pinfo.Day : P(5).Max = 175 : P(5).ZeroOnNew = False : P(5).bHHmm = False
            P(6).Num = 90 : P(6).Interval = DataClasses.PeriodInfo.Pinfo.Day : P(6).Max = 330 : P(6).ZeroOnNew = False : P(6).bHHmm = False
            P(7).Num = 1 : P(7).Interval = DataClasses.PeriodInfo.Pinfo.Year : P(7).Max = 1000 : P(7).ZeroOnNew = True : P(7).bHHmm = True

            P(8).Num = 24 : P(8).Interval = DataClasses.PeriodInfo.Pinfo.Hour : P(8).Max = 8 : P(8).ZeroOnNew = False : P(8).bHHmm = True
            P(9).Num = 7 : P(9).Interval = DataClasses.PeriodInfo.Pinfo.Day : P(9).Max = 7 : P(9).ZeroOnNew = False : P(9).bHHmm = True
            P(10).Num = 28 : P(10).Interval = DataClasses.PeriodInfo.Pinfo.Day : P(10).Max = 28 : P(10).ZeroOnNew = False : P(10).bHHmm = True
            P(11).Num = 365 : P(11).Interval = DataClasses.PeriodInfo.Pinfo.Day : P(11).Max = 1000 : P(11).ZeroOnNew = False : P(11).bHHmm = True

            'Not a reset, but an initialize.
            If Records = 0 Then
                ' This runs only on first load. P is already filled with defaults, so after the
                ' inserts there is nothing left to read back.
                For i As Short = 0 To 11
                    If i < 4 Then '121
                        P(i).OnlyCivil = True : P(i).OnlyMil = False : P(i).OnlyDeadHead = False : P(i).IncludeCivil = True : P(i).IncludeMil = False : P(i).IncludeDeadhead = False
                    End If
                    If i > 3 And i < 8 Then 'CivMil
                        P(i).OnlyCivil = False : P(i).OnlyMil = True : P(i).OnlyDeadHead = False : P(i).IncludeCivil = False : P(i).IncludeMil = True : P(i).IncludeDeadhead = False
                    End If
                    If i > 7 Then 'User
                        P(i).OnlyCivil = True : P(i).OnlyMil = False : P(i).OnlyDeadHead = False : P(i).IncludeCivil = True : P(i).IncludeMil = False : P(i).IncludeDeadhead = False
                    End If
                    'And that should initialize the database totals.

                    Dim strbuff As String
                    'the numeric portions of the string
                    strbuff = CStr(P(i).Num) & "-" & P(i).Intervalname(P(i).Interval) & ">" & CStr(P(i).Max) & "+" & _
                    CStr(abs(Val(P(i).ZeroOnNew))) & CStr(abs(Val(P(i).bHHmm))) & "?"

                    ' AllOnIf you add the bits in the correct order your loop iteration will be stored.!  
                    strbuff = strbuff & bit(P(i).OnlyCivil) & bit(P(i).OnlyMil) & bit(P(i).OnlyDeadHead) & _
                                        bit(P(i).IncludeCivil) & bit(P(i).IncludeMil) & bit(P(i).IncludeDeadhead)

                    ' PrefID is i+9, so P(0)..P(11) map to PrefID 9..20, the same range the SELECT
                    ' reads.
                    strSQL = "INSERT INTO tblUserPref(PrefID, PrefText) VALUES(" & CStr(i + 9) & ", " & Chr(34) & strbuff & Chr(34) & ")"
                    DataFunctions.ExecSQL(strSQL, Records)
                Next
                Exit Sub
            End If
        Else
            For el = 0 To 11
                Dim strval, strChar, delim, buff As String
                strval = Trim(CStr(myDS.Tables(0).Rows(el).Item(1)))
                delim = "-"
                ' Each field is gathered one character at a time until the next expected
                ' delimiter. The order is "-" then ">" then "+" then "?", so the first character
                ' seeds buff and the scan starts at 2.
                buff = Mid(strval, 1, 1)
                'Handle each string information here.
                For pos = 2 To Len(strval)
                    strChar = Mid(strval, pos, 1)
                    If IsDBNull(strChar) Then Exit For
                    If strChar = delim Then
                        Select Case delim
                            Case "-"
                                ' The text before "-" must be numeric or the conversion throws.
                                P(el).Num = CShort(CInt(buff)) 'Set the quantity field
                                delim = ">"
                            Case ">"
                                P(el).Interval = P(el).IntervalValue(buff) 'Set the Interval field
                                delim = "+"
                            Case "+"
                                P(el).Max = CInt(buff)
                                ' The two characters right after "+" are the ZeroOnNew and bHHmm
                                ' digits, read by offset. They also collect into buff but are
                                ' dropped when "?" resets it.
                                P(el).ZeroOnNew = MakeBoolean(Mid(strval, pos + 1, 1))
                                P(el).bHHmm = MakeBoolean(Mid(strval, pos + 2, 1))
                                delim = "?"
                            Case "?"
                                ' The six flags are read at fixed offsets after "?", in the same
                                ' order savePeriodInfo writes them. Reordering either side swaps
                                ' the meanings.
                                P(el).OnlyCivil = MakeBoolean(Mid(strval, pos + 1, 1))
                                P(el).OnlyMil = MakeBoolean(Mid(strval, pos + 2, 1))
                                P(el).OnlyDeadHead = MakeBoolean(Mid(strval, pos + 3, 1))
                                P(el).IncludeCivil = MakeBoolean(Mid(strval, pos + 4, 1))
                                P(el).IncludeMil = MakeBoolean(Mid(strval, pos + 5, 1))
                                P(el).IncludeDeadhead = MakeBoolean(Mid(strval, pos + 6, 1))
                                delim = "!"
                            Case "!"
                                Exit For 'These values should be equal for the current time period.
                        End Select

                        buff = "" 'Reset the string for a new value
                    Else
                        buff = buff & strChar
                    End If
                Next                'grab one number string.
            Next 'next time period in array!.
        End If

    End Sub
    '----------------------------------------------------
    Public Sub LoadAllRules(ByRef P() As DataClasses.PeriodInfo)

        ' Stored rules are read without a reset. If none exist, the defaults are inserted and
        ' used.
        LoadRules(P, False)

        'Set all of the period length information
        For i As Short = 0 To 3
            frmTotals.dtv121.Items(i).Label = CStr(P(i).Num) & "-" & P(i).Intervalname(P(i).Interval) & ":"
        Next
        'To the ends and back to the middle.
        For i As Short = 4 To 7
            ' Item index is offset by 4 here and by 8 below, so each screen group holds four
            ' periods.
            frmTotals.dtvMil.Items(i - 4).Label = CStr(P(i).Num) & "-" & P(i).Intervalname(P(i).Interval) & ":"
        Next
        For i As Short = 8 To 11
            frmTotals.dtvUser.Items(i - 8).Label = CStr(P(i).Num) & "-" & P(i).Intervalname(P(i).Interval) & ":"
        Next
        'Max values.
        frmTotals.txtHours1.Text = CStr(P(0).Max) : frmTotals.txtHours2.Text = CStr(P(1).Max)
        frmTotals.txtHours3.Text = CStr(P(2).Max) : frmTotals.txtHours4.Text = CStr(P(3).Max)
        frmTotals.txtMil1.Text = CStr(P(4).Max) : frmTotals.txtMil2.Text = CStr(P(5).Max)
        frmTotals.txtMil3.Text = CStr(P(6).Max) : frmTotals.txtMil4.Text = CStr(P(7).Max)
        frmTotals.txtUser1.Text = CStr(P(8).Max) : frmTotals.txtUser2.Text = CStr(P(9).Max)
        frmTotals.txtUser3.Text = CStr(P(10).Max) : frmTotals.txtUser4.Text = CStr(P(11).Max)

    End Sub
    '----------------------------------------------------
    Public Function savePeriodInfo(ByVal P() As DataClasses.PeriodInfo) As Boolean
        'A record exists for each period, now change the values for each one
        'based on the current array contents.
        For i As Short = 0 To 11
            Dim strbuff, strS, strSQL As String
            Dim Rec As Integer
            ' This must build exactly the string LoadRules parses: Num-name>Max+ two digits ? six
            ' flag bits. Change both together.
            strbuff = CStr(P(i).Num) & "-" & P(i).Intervalname(P(i).Interval) & ">" & CStr(P(i).Max) & "+" & _
            CStr(abs(CInt(Val(P(i).ZeroOnNew)))) & _
            CStr(abs(CInt(Val(P(i).bHHmm)))) & "?"

            strbuff = strbuff & bit(P(i).OnlyCivil) & bit(P(i).OnlyMil) & bit(P(i).OnlyDeadHead) & _
                                bit(P(i).IncludeCivil) & bit(P(i).IncludeMil) & bit(P(i).IncludeDeadhead)

            ' This only updates, so rows 9..20 must already exist. LoadRules inserts them when the
            ' table has none.
            strS = "UPDATE tblUserPref SET PrefText = " & Chr(34) & strbuff & Chr(34) & _
                   " WHERE (PrefID = " & CStr(i + 9) & ")"
            Try
                DataFunctions.ExecSQL(strS, Rec)
            Catch ex As Exception
                ' Periods earlier in the loop stay updated, and the rest are skipped.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Update PeriodInfo Error")
                savePeriodInfo = False
                Exit Function
            End Try
        Next
        savePeriodInfo = True

    End Function

    Public Function abs(ByVal value As Integer) As Integer
        If value < 0 Then Return value * -1
        Return value
    End Function

End Module
