' Shows flight totals computed from twelve period rules held in m_P, and lets the user edit those
' rules in three groups of four through one shared set of edit controls. Load creates the twelve
' PeriodInfo objects, fills the combos, reads the DefaultAC and TimeBase registry values, and
' computes the totals. Each "Edit Limits" link opens the shared panels for one group, and the four
' radio buttons pick which rule of that group the per-rule controls show. RemeberPInfo copies the
' control values back into the slot named by curDataView and lastOpt, and this must happen before
' another slot is loaded into the controls. Clicking the link again writes the values back, passes
' m_P to savePeriodInfo and recomputes the totals, while closing the form during an edit saves
' without recomputing.
Option Strict Off
Option Explicit On
Imports DataClasses
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System
Partial Public Class frmTotals
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Resets DateTimePicker1 to the current UTC time shifted by TimeBase minutes, the same
    ''' expression Load uses; e.g. TimeBase 120 at 10:00 UTC gives 12:00.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DateTimePicker1.Value = DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow)
    End Sub

    ''' <summary>
    ''' Refuses to recompute while a rule panel is open, because edits in the shared controls reach
    ''' m_P only when RemeberPInfo runs; the beep is the only feedback.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If pnlRuleEdit.Visible Then
            Beep()
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        UpdateTotals(m_P, DateTimePicker1.Value)
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Order matters here: the twelve PeriodInfo objects must exist before UpdateTotals and
    ''' SetupCheckBoxes receive m_P, and the edit helpers below return early while m_P(0) is
    ''' Nothing.
    ''' </summary>
    Private Sub frmTotals_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboPeriod121.SelectedIndex = 0     'So change event fires

        ' Slots 0–3, 4–7 and 8–11 are the groups opened by LinkLabel1, 2 and 3; within a group,
        ' rdo1211–rdo1214 pick the slot.
        Dim i As Short
        For i = 0 To 11
            m_P(i) = New DataClasses.PeriodInfo()
        Next

        ' This uses TimeBase as it stands before the registry value is read further down, whereas
        ' dtpFrom and dtpTo are set after that read.
        DateTimePicker1.Value = DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow)
        UpdateTotals(m_P, DateTimePicker1.Value)
        ' lastOpt must name a radio button before RemeberPInfo or the edit helpers read
        ' lastOpt.Name.
        lastOpt = rdo1211
        SetupCheckBoxes(m_P)

        LoadAcftComboListBox(cboType, False)
        LoadPICCombo(cboCmd)

        If cboType.Items.Count > 0 Then cboType.SelectedIndex = 0   'Empty the first time
        cboCmd.SelectedIndex = 0

        Dim KeyHandle As RegistryKey
        Dim sVal As String

        ' CreateSubKey opens the key or creates it when it is absent; when KeyHandle is Nothing,
        ' both registry blocks are skipped and gbUTC reads UTC.
        KeyHandle = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        If Not (KeyHandle Is Nothing) Then
            ' "-1" marks that no type is stored, and it is also the default when the value is
            ' absent; any other text must parse as an integer or CInt throws.
            sVal = KeyHandle.GetValue("DefaultAC", "-1")
            If sVal = "-1" Then
                If cboType.Items.Count > 0 Then cboType.SelectedIndex = 0   'Empty the first time
            Else
                cboType.SelectedValue = CInt(sVal)
                Dim act As AcftType
                ' Every item must be an AcftType for this loop to work; the item whose id equals
                ' the stored number is selected, e.g. "7" picks id 7, and with no match the
                ' selection is left as it is.
                For Each act In cboType.Items
                    If act.id = CInt(sVal) Then
                        cboType.SelectedItem = act
                        Exit For
                    End If
                Next
                ' Subtotals are refreshed only on this branch, using the pickers as they are
                ' before dtpFrom and dtpTo get their defaults below.
                ShowSubTotals(chkIncDates.Checked, dtpFrom.Value, dtpTo.Value)
            End If
        End If

        If Not (KeyHandle Is Nothing) Then
            ' TimeBase is an offset in minutes. "UTC" leaves it unchanged and "Local" forces 0.
            ' Any other text is read as minutes, e.g. "-300" gives TimeBase -300 and a label of
            ' -5.0 hrs (-300 / 60).
            sVal = KeyHandle.GetValue("TimeBase", "UTC")
            Select Case sVal
                Case "UTC" : gbUTC.Text = "Base Totals On (Local Time)"
                Case "Local" : TimeBase = 0 : gbUTC.Text = "Base Totals On (UTC)"
                Case Else : TimeBase = CInt(sVal)
                    gbUTC.Text = "Base Totals On(Custom: " & Format(CDbl(sVal) / 60, "0.0") & " hrs)"
            End Select
        Else : gbUTC.Text = "Base Totals On (UTC)"
        End If
        If Not (KeyHandle Is Nothing) Then KeyHandle.Close()

        ' The default range is the month up to now on the offset clock; DateAdd clamps the day, so
        ' 31 March gives 28 or 29 February.
        dtpFrom.Value = DateAdd(DateInterval.Month, -1, DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow))
        dtpTo.Value = DateAdd(DateInterval.Minute, TimeBase, Date.UtcNow)

        LoadAuxNames(Me)

        ' bSettingUp is cleared last, after every control above has been given its value.
        bSettingUp = False

    End Sub

    ''' <summary>
    ''' Toggles edit mode for group one (slots 0–3) based on the link's own text. Only one group can
    ''' be open at a time, because each link beeps and exits while pnlRuleEdit is visible.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        'also change text and color
        If LinkLabel1.Text = "Edit Limits" Then
            If pnlRuleEdit.Visible Then
                Beep()
                Exit Sub
            End If
            pnlRuleEdit.Visible = True
            pnlRuleEdit.Location = New System.Drawing.Point(60, 38)
            LinkLabel1.Text = "Save Limits"
            LinkLabel1.ForeColor = System.Drawing.Color.Red

            ' udPNum_ValueChanged and chkZOnNew121_CheckedChanged take no arguments and handle no
            ' event, so setting the controls here does not change m_P; values go back only through
            ' RemeberPInfo.
            udPNum.Value = m_P(0).Num
            cboPeriod121.SelectedIndex = m_P(0).Interval
            chkZOnNew121.Checked = m_P(0).ZeroOnNew
            chkFormat.Checked = m_P(0).bHHmm
            ' curDataView and lastOpt together choose the slot that RemeberPInfo writes to, so
            ' they must match the slot just loaded, m_P(0).
            curDataView = myDataView.dtv121
            rdo1211.Checked = True
            lastOpt = rdo1211

            ' The four udLimits controls show all four Max values of the open group at once,
            ' unlike the per-rule controls, which show one rule.
            pnlLimits.Visible = True
            pnlLimits.Location = New System.Drawing.Point(148, 40)
            udLimits1.Value = CDec(m_P(0).Max)
            udLimits2.Value = CDec(m_P(1).Max)
            udLimits3.Value = CDec(m_P(2).Max)
            udLimits4.Value = CDec(m_P(3).Max)
        Else : pnlLimits.Visible = False
            pnlRuleEdit.Visible = False
            LinkLabel1.Text = "Edit Limits"
            LinkLabel1.ForeColor = System.Drawing.Color.Blue
            RemeberPInfo()
            savePeriodInfo(m_P)
            UpdateTotals(m_P, DateTimePicker1.Value)
        End If
    End Sub

    ''' <summary>
    ''' Copies the shared edit controls back into m_P. The per-rule values go to slot 4 × group +
    ''' radio index, where the group comes from curDataView (dtv121 0, dtvMil 1, dtvUser 2) and the
    ''' radio comes from lastOpt; e.g. dtvMil with rdo1213 writes m_P(6).
    ''' </summary>
    Private Sub RemeberPInfo()
        udPNum_ValueChanged()
        chkZOnNew121_CheckedChanged()
        cboPeriod121_SelectedIndexChanged()
        chkFormat_CheckedChanged()

        ' Limits are copied for all four slots of the group whatever lastOpt is; Convert.ToInt32
        ' rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
        Select Case curDataView
            Case myDataView.dtv121
                m_P(0).Max = Convert.ToInt32(udLimits1.Value)
                m_P(1).Max = Convert.ToInt32(udLimits2.Value)
                m_P(2).Max = Convert.ToInt32(udLimits3.Value)
                m_P(3).Max = Convert.ToInt32(udLimits4.Value)

                ' The display boxes take the control values as text through the implicit
                ' conversion that Option Strict Off allows.
                txtHours1.Text = udLimits1.Value
                txtHours2.Text = udLimits2.Value
                txtHours3.Text = udLimits3.Value
                txtHours4.Text = udLimits4.Value

                ' Only the selected rule's label is rebuilt, as Num, "-", Intervalname of its
                ' Interval, and ":"; e.g. Num 6 with name X gives "6-X:".
                Select Case lastOpt.Name
                    Case "rdo1211" : dtv121.Items(0).Label = CStr(m_P(0).Num) & "-" & m_P(0).Intervalname(m_P(0).Interval) & ":"
                    Case "rdo1212" : dtv121.Items(1).Label = CStr(m_P(1).Num) & "-" & m_P(1).Intervalname(m_P(1).Interval) & ":"
                    Case "rdo1213" : dtv121.Items(2).Label = CStr(m_P(2).Num) & "-" & m_P(2).Intervalname(m_P(2).Interval) & ":"
                    Case "rdo1214" : dtv121.Items(3).Label = CStr(m_P(3).Num) & "-" & m_P(3).Intervalname(m_P(3).Interval) & ":"
                End Select

            Case myDataView.dtvMil
                m_P(4).Max = Convert.ToInt32(udLimits1.Value)
                m_P(5).Max = Convert.ToInt32(udLimits2.Value)
                m_P(6).Max = Convert.ToInt32(udLimits3.Value)
                m_P(7).Max = Convert.ToInt32(udLimits4.Value)

                txtMil1.Text = udLimits1.Value
                txtMil2.Text = udLimits2.Value
                txtMil3.Text = udLimits3.Value
                txtMil4.Text = udLimits4.Value

                Select Case lastOpt.Name
                    Case "rdo1211" : dtvMil.Items(0).Label = CStr(m_P(4).Num) & "-" & m_P(4).Intervalname(m_P(4).Interval) & ":"
                    Case "rdo1212" : dtvMil.Items(1).Label = CStr(m_P(5).Num) & "-" & m_P(5).Intervalname(m_P(5).Interval) & ":"
                    Case "rdo1213" : dtvMil.Items(2).Label = CStr(m_P(6).Num) & "-" & m_P(6).Intervalname(m_P(6).Interval) & ":"
                    Case "rdo1214" : dtvMil.Items(3).Label = CStr(m_P(7).Num) & "-" & m_P(7).Intervalname(m_P(7).Interval) & ":"
                End Select

            Case myDataView.dtvUser
                m_P(8).Max = Convert.ToInt32(udLimits1.Value)
                m_P(9).Max = Convert.ToInt32(udLimits2.Value)
                m_P(10).Max = Convert.ToInt32(udLimits3.Value)
                m_P(11).Max = Convert.ToInt32(udLimits4.Value)

                txtUser1.Text = udLimits1.Value
                txtUser2.Text = udLimits2.Value
                txtUser3.Text = udLimits3.Value
                txtUser4.Text = udLimits4.Value

                Select Case lastOpt.Name
                    Case "rdo1211" : dtvUser.Items(0).Label = CStr(m_P(8).Num) & "-" & m_P(8).Intervalname(m_P(8).Interval) & ":"
                    Case "rdo1212" : dtvUser.Items(1).Label = CStr(m_P(9).Num) & "-" & m_P(9).Intervalname(m_P(9).Interval) & ":"
                    Case "rdo1213" : dtvUser.Items(2).Label = CStr(m_P(10).Num) & "-" & m_P(10).Intervalname(m_P(10).Interval) & ":"
                    Case "rdo1214" : dtvUser.Items(3).Label = CStr(m_P(11).Num) & "-" & m_P(11).Intervalname(m_P(11).Interval) & ":"
                End Select
        End Select

    End Sub

    Private Sub rdo1211_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo1211.Leave
    End Sub

    ''' <summary>
    ''' First saves the controls into the slot of the previous lastOpt, then loads this radio's slot
    ''' for the open group, and then makes this radio lastOpt. Reversing these steps would write the
    ''' old values into the new slot.
    ''' </summary>
    Private Sub rdo1211_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo1211.Enter
        RemeberPInfo()

        ' With a curDataView other than the three groups, nothing is loaded, but lastOpt still
        ' moves.
        Select Case curDataView
            Case myDataView.dtv121 : udPNum.Value = m_P(0).Num
                cboPeriod121.SelectedIndex = m_P(0).Interval
                chkZOnNew121.Checked = m_P(0).ZeroOnNew
                chkFormat.Checked = m_P(0).bHHmm
            Case myDataView.dtvMil : udPNum.Value = m_P(4).Num
                cboPeriod121.SelectedIndex = m_P(4).Interval
                chkZOnNew121.Checked = m_P(4).ZeroOnNew
                chkFormat.Checked = m_P(4).bHHmm
            Case myDataView.dtvUser : udPNum.Value = m_P(8).Num
                cboPeriod121.SelectedIndex = m_P(8).Interval
                chkZOnNew121.Checked = m_P(8).ZeroOnNew
                chkFormat.Checked = m_P(8).bHHmm
        End Select
        lastOpt = rdo1211

    End Sub

    ''' <summary>
    ''' Same as rdo1211_Enter for the second slot of each group: m_P(1), m_P(5) or m_P(9).
    ''' </summary>
    Private Sub rdo1212_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo1212.Enter
        RemeberPInfo()
        Select Case curDataView
            Case myDataView.dtv121 : udPNum.Value = m_P(1).Num
                cboPeriod121.SelectedIndex = m_P(1).Interval
                chkZOnNew121.Checked = m_P(1).ZeroOnNew
                chkFormat.Checked = m_P(1).bHHmm
            Case myDataView.dtvMil : udPNum.Value = m_P(5).Num
                cboPeriod121.SelectedIndex = m_P(5).Interval
                chkZOnNew121.Checked = m_P(5).ZeroOnNew
                chkFormat.Checked = m_P(5).bHHmm
            Case myDataView.dtvUser : udPNum.Value = m_P(9).Num
                cboPeriod121.SelectedIndex = m_P(9).Interval
                chkZOnNew121.Checked = m_P(9).ZeroOnNew
                chkFormat.Checked = m_P(9).bHHmm
        End Select
        lastOpt = rdo1212

    End Sub

    ''' <summary>
    ''' Same as rdo1211_Enter for the third slot of each group: m_P(2), m_P(6) or m_P(10).
    ''' </summary>
    Private Sub rdo1213_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo1213.Enter
        RemeberPInfo()
        Select Case curDataView
            Case myDataView.dtv121 : udPNum.Value = m_P(2).Num
                cboPeriod121.SelectedIndex = m_P(2).Interval
                chkZOnNew121.Checked = m_P(2).ZeroOnNew
                chkFormat.Checked = m_P(2).bHHmm
            Case myDataView.dtvMil : udPNum.Value = m_P(6).Num
                cboPeriod121.SelectedIndex = m_P(6).Interval
                chkZOnNew121.Checked = m_P(6).ZeroOnNew
                chkFormat.Checked = m_P(6).bHHmm
            Case myDataView.dtvUser : udPNum.Value = m_P(10).Num
                cboPeriod121.SelectedIndex = m_P(10).Interval
                chkZOnNew121.Checked = m_P(10).ZeroOnNew
                chkFormat.Checked = m_P(10).bHHmm
        End Select
        lastOpt = rdo1213

    End Sub

    ''' <summary>
    ''' Same as rdo1211_Enter for the fourth slot of each group: m_P(3), m_P(7) or m_P(11).
    ''' </summary>
    Private Sub rdo1214_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo1214.Enter
        RemeberPInfo()
        Select Case curDataView
            Case myDataView.dtv121 : udPNum.Value = m_P(3).Num
                cboPeriod121.SelectedIndex = m_P(3).Interval
                chkZOnNew121.Checked = m_P(3).ZeroOnNew
                chkFormat.Checked = m_P(3).bHHmm
            Case myDataView.dtvMil : udPNum.Value = m_P(7).Num
                cboPeriod121.SelectedIndex = m_P(7).Interval
                chkZOnNew121.Checked = m_P(7).ZeroOnNew
                chkFormat.Checked = m_P(7).bHHmm
            Case myDataView.dtvUser : udPNum.Value = m_P(11).Num
                cboPeriod121.SelectedIndex = m_P(11).Interval
                chkZOnNew121.Checked = m_P(11).ZeroOnNew
                chkFormat.Checked = m_P(11).bHHmm
        End Select
        lastOpt = rdo1214

    End Sub

    ''' <summary>
    ''' Same toggle as LinkLabel1 for group two (slots 4–7, dtvMil), with the panels placed beside
    ''' that group's column.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        'also change text and color
        If LinkLabel2.Text = "Edit Limits" Then
            If pnlRuleEdit.Visible Then
                Beep()
                Exit Sub
            End If
            pnlRuleEdit.Visible = True
            pnlRuleEdit.Location = New System.Drawing.Point(285, 38)
            LinkLabel2.Text = "Save Limits"
            LinkLabel2.ForeColor = System.Drawing.Color.Red
            udPNum.Value = m_P(4).Num
            cboPeriod121.SelectedIndex = m_P(4).Interval
            chkZOnNew121.Checked = m_P(4).ZeroOnNew
            chkFormat.Checked = m_P(4).bHHmm
            curDataView = myDataView.dtvMil
            rdo1211.Checked = True
            lastOpt = rdo1211

            pnlLimits.Visible = True
            pnlLimits.Location = New System.Drawing.Point(372, 40)
            udLimits1.Value = CDec(m_P(4).Max)
            udLimits2.Value = CDec(m_P(5).Max)
            udLimits3.Value = CDec(m_P(6).Max)
            udLimits4.Value = CDec(m_P(7).Max)
        Else : pnlLimits.Visible = False
            pnlRuleEdit.Visible = False
            LinkLabel2.Text = "Edit Limits"
            LinkLabel2.ForeColor = System.Drawing.Color.Blue
            RemeberPInfo()
            savePeriodInfo(m_P)
            UpdateTotals(m_P, DateTimePicker1.Value)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as LinkLabel1 for group three (slots 8–11, dtvUser), with the panels placed
    ''' beside that group's column.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        'also change text and color
        If LinkLabel3.Text = "Edit Limits" Then
            If pnlRuleEdit.Visible Then
                Beep()
                Exit Sub
            End If

            pnlRuleEdit.Visible = True
            pnlRuleEdit.Location = New System.Drawing.Point(509, 38)
            LinkLabel3.Text = "Save Limits"
            LinkLabel3.ForeColor = System.Drawing.Color.Red
            udPNum.Value = m_P(8).Num
            cboPeriod121.SelectedIndex = m_P(8).Interval
            chkZOnNew121.Checked = m_P(8).ZeroOnNew
            chkFormat.Checked = m_P(8).bHHmm
            curDataView = myDataView.dtvUser
            rdo1211.Checked = True
            lastOpt = rdo1211

            pnlLimits.Visible = True
            pnlLimits.Location = New System.Drawing.Point(597, 40)
            udLimits1.Value = CDec(m_P(8).Max)
            udLimits2.Value = CDec(m_P(9).Max)
            udLimits3.Value = CDec(m_P(10).Max)
            udLimits4.Value = CDec(m_P(11).Max)
        Else : pnlLimits.Visible = False
            pnlRuleEdit.Visible = False
            LinkLabel3.Text = "Edit Limits"
            LinkLabel3.ForeColor = System.Drawing.Color.Blue
            RemeberPInfo()
            savePeriodInfo(m_P)
            UpdateTotals(m_P, DateTimePicker1.Value)
        End If
    End Sub

    ''' <summary>
    ''' A group still open at close has its pending edits stored and saved as the Save link would,
    ''' but the totals are not recomputed.
    ''' </summary>
    Private Sub frmTotals_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If pnlLimits.Visible Then
            RemeberPInfo()
            savePeriodInfo(m_P)
        End If

    End Sub

#Region "Edit Limits Events"

    ''' <summary>
    ''' Stores udPNum into Num of the slot chosen by curDataView and lastOpt. The m_P(0) check makes
    ''' it a no-op before Load creates the objects. Convert.ToInt16 rounds half to even and throws
    ''' outside -32768 to 32767.
    ''' </summary>
    Private Sub udPNum_ValueChanged()
        If m_P(0) Is Nothing Then Exit Sub

        ' When curDataView or lastOpt.Name matches no case, nothing is written.
        Select Case curDataView
            Case myDataView.dtv121
                Select Case lastOpt.Name
                    Case "rdo1211" : m_P(0).Num = Convert.ToInt16(udPNum.Value)
                    Case "rdo1212" : m_P(1).Num = Convert.ToInt16(udPNum.Value)
                    Case "rdo1213" : m_P(2).Num = Convert.ToInt16(udPNum.Value)
                    Case "rdo1214" : m_P(3).Num = Convert.ToInt16(udPNum.Value)
                End Select
            Case myDataView.dtvMil
                Select Case lastOpt.Name
                    Case "rdo1211" : m_P(4).Num = Convert.ToInt16(udPNum.Value)
                    Case "rdo1212" : m_P(5).Num = Convert.ToInt16(udPNum.Value)
                    Case "rdo1213" : m_P(6).Num = Convert.ToInt16(udPNum.Value)
                    Case "rdo1214" : m_P(7).Num = Convert.ToInt16(udPNum.Value)
                End Select
            Case myDataView.dtvUser
                Select Case lastOpt.Name
                    Case "rdo1211" : m_P(8).Num = Convert.ToInt16(udPNum.Value)
                    Case "rdo1212" : m_P(9).Num = Convert.ToInt16(udPNum.Value)
                    Case "rdo1213" : m_P(10).Num = Convert.ToInt16(udPNum.Value)
                    Case "rdo1214" : m_P(11).Num = Convert.ToInt16(udPNum.Value)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same slot choice as udPNum_ValueChanged, storing the check box state into ZeroOnNew
    ''' and doing nothing before Load has created m_P(0).
    ''' </summary>
    Private Sub chkZOnNew121_CheckedChanged()
        If m_P(0) Is Nothing Then Exit Sub

        Select Case curDataView
            Case myDataView.dtv121
                Select Case lastOpt.Name
                    Case "rdo1211" : m_P(0).ZeroOnNew = chkZOnNew121.Checked
                    Case "rdo1212" : m_P(1).ZeroOnNew = chkZOnNew121.Checked
                    Case "rdo1213" : m_P(2).ZeroOnNew = chkZOnNew121.Checked
                    Case "rdo1214" : m_P(3).ZeroOnNew = chkZOnNew121.Checked
                End Select
            Case myDataView.dtvMil
                Select Case lastOpt.Name
                    Case "rdo1211" : m_P(4).ZeroOnNew = chkZOnNew121.Checked
                    Case "rdo1212" : m_P(5).ZeroOnNew = chkZOnNew121.Checked
                    Case "rdo1213" : m_P(6).ZeroOnNew = chkZOnNew121.Checked
                    Case "rdo1214" : m_P(7).ZeroOnNew = chkZOnNew121.Checked
                End Select
            Case myDataView.dtvUser
                Select Case lastOpt.Name
                    Case "rdo1211" : m_P(8).ZeroOnNew = chkZOnNew121.Checked
                    Case "rdo1212" : m_P(9).ZeroOnNew = chkZOnNew121.Checked
                    Case "rdo1213" : m_P(10).ZeroOnNew = chkZOnNew121.Checked
                    Case "rdo1214" : m_P(11).ZeroOnNew = chkZOnNew121.Checked
                End Select
        End Select
    End Sub


#End Region
End Class
