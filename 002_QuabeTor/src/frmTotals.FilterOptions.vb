' Keeps the totals form's filter options in step and routes the user's choices into per-view
' settings. The data view (curDataView) and the last-chosen radio button (lastOpt) together pick
' one of the twelve m_P entries, which gets the format flag or period index. Paired "only" and
' "include" checkboxes are kept consistent in both directions. The date pickers are kept in order,
' and ShowSubTotals runs either straight from the subtotals button or once Timer1 ticks after an
' aircraft type change.
Partial Public Class frmTotals
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each view owns a block of four m_P entries, in declaration order: dtv121 uses 0–3, dtvMil
    ''' uses 4–7 and dtvUser uses 8–11.
    ''' </summary>
    Private Enum myDataView
        dtv121
        dtvMil
        dtvUser
    End Enum


    ''' <summary>
    ''' Stores the format checkbox into the m_P entry picked by view block plus radio offset, where
    ''' rdo1211 through rdo1214 give offsets 0 to 3. For example, dtvMil with rdo1213 gives 4 + 2 =
    ''' m_P(6). If lastOpt has any other name, nothing is written.
    ''' </summary>
    Private Sub chkFormat_CheckedChanged()
        ' Only element 0 is checked, so this guard skips every write, in every view, while m_P(0)
        ' has not been set.
        If m_P(0) Is Nothing Then Exit Sub

        Select Case curDataView
            Case myDataView.dtv121
                Select Case lastOpt.Name
                    Case "rdo1211"
                        m_P(0).bHHmm = chkFormat.Checked
                    Case "rdo1212"
                        m_P(1).bHHmm = chkFormat.Checked
                    Case "rdo1213"
                        m_P(2).bHHmm = chkFormat.Checked
                    Case "rdo1214"
                        m_P(3).bHHmm = chkFormat.Checked
                End Select
            Case myDataView.dtvMil
                Select Case lastOpt.Name
                    Case "rdo1211"
                        m_P(4).bHHmm = chkFormat.Checked
                    Case "rdo1212"
                        m_P(5).bHHmm = chkFormat.Checked
                    Case "rdo1213"
                        m_P(6).bHHmm = chkFormat.Checked
                    Case "rdo1214"
                        m_P(7).bHHmm = chkFormat.Checked
                End Select
            Case myDataView.dtvUser
                Select Case lastOpt.Name
                    Case "rdo1211"
                        m_P(8).bHHmm = chkFormat.Checked
                    Case "rdo1212"
                        m_P(9).bHHmm = chkFormat.Checked
                    Case "rdo1213"
                        m_P(10).bHHmm = chkFormat.Checked
                    Case "rdo1214"
                        m_P(11).bHHmm = chkFormat.Checked
                End Select

        End Select

    End Sub


    ''' <summary>
    ''' Uses the same view-plus-radio mapping as chkFormat_CheckedChanged, but stores the combo's
    ''' SelectedIndex as the Interval. When the combo has no selection, that index is -1 and is
    ''' stored unchanged.
    ''' </summary>
    Private Sub cboPeriod121_SelectedIndexChanged()
        If m_P(0) Is Nothing Then Exit Sub

        Select Case curDataView
            Case myDataView.dtv121
                Select Case lastOpt.Name
                    Case "rdo1211"
                        m_P(0).Interval = cboPeriod121.SelectedIndex
                    Case "rdo1212"
                        m_P(1).Interval = cboPeriod121.SelectedIndex
                    Case "rdo1213"
                        m_P(2).Interval = cboPeriod121.SelectedIndex
                    Case "rdo1214"
                        m_P(3).Interval = cboPeriod121.SelectedIndex
                End Select
            Case myDataView.dtvMil
                Select Case lastOpt.Name
                    Case "rdo1211"
                        m_P(4).Interval = cboPeriod121.SelectedIndex
                    Case "rdo1212"
                        m_P(5).Interval = cboPeriod121.SelectedIndex
                    Case "rdo1213"
                        m_P(6).Interval = cboPeriod121.SelectedIndex
                    Case "rdo1214"
                        m_P(7).Interval = cboPeriod121.SelectedIndex
                End Select
            Case myDataView.dtvUser
                Select Case lastOpt.Name
                    Case "rdo1211"
                        m_P(8).Interval = cboPeriod121.SelectedIndex
                    Case "rdo1212"
                        m_P(9).Interval = cboPeriod121.SelectedIndex
                    Case "rdo1213"
                        m_P(10).Interval = cboPeriod121.SelectedIndex
                    Case "rdo1214"
                        m_P(11).Interval = cboPeriod121.SelectedIndex
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Choosing "only military" needs military time included, so the include box is forced on. The
    ''' other "only" handlers below apply the same rule to their own pairs.
    ''' </summary>
    Private Sub chkOnlyMil_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOnlyMil.CheckedChanged
        If chkOnlyMil.Checked Then chkUseMilTime.Checked = True
    End Sub

    Private Sub chkOnlyDeadhead_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOnlyDeadhead.CheckedChanged
        If chkOnlyDeadhead.Checked Then chkUseDeadhead.Checked = True
    End Sub

    Private Sub chkMilOnlyDeadHead_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMilOnlyDeadHead.CheckedChanged
        If chkMilOnlyDeadHead.Checked Then chkMilDeadHead.Checked = True
    End Sub

    Private Sub chkMilOnlyCivil_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMilOnlyCivil.CheckedChanged
        If chkMilOnlyCivil.Checked Then chkMilCivil.Checked = True
    End Sub

    Private Sub chkUserOnlyDeadHead_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUserOnlyDeadHead.CheckedChanged
        If chkUserOnlyDeadHead.Checked Then chkUserIncDeadHead.Checked = True
    End Sub

    Private Sub chkUserOnlyMil_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUserOnlyMil.CheckedChanged
        If chkUserOnlyMil.Checked Then chkUserIncMil.Checked = True
    End Sub

    ''' <summary>
    ''' This uses Click rather than CheckedChanged because WinForms raises Click only for user
    ''' clicks. When chkOnlyMil sets this box in code, Click does not fire, so the "only" box
    ''' survives. A user click on the include box, whether it checks or unchecks it, clears the
    ''' matching "only" box. The Click handlers below follow the same pattern.
    ''' </summary>
    Private Sub chkUseMilTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseMilTime.Click
        If chkOnlyMil.Checked Then chkOnlyMil.Checked = False
    End Sub

    Private Sub chkUseDeadhead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseDeadhead.Click
        If chkOnlyDeadhead.Checked Then chkOnlyDeadhead.Checked = False
    End Sub

    Private Sub chkMilCivil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMilCivil.Click
        If chkMilOnlyCivil.Checked Then chkMilOnlyCivil.Checked = False
    End Sub

    Private Sub chkUserIncMil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUserIncMil.Click
        If chkUserOnlyMil.Checked Then chkUserOnlyMil.Checked = False
    End Sub

    Private Sub chkUserIncDeadHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUserIncDeadHead.Click
        If chkUserOnlyDeadHead.Checked Then chkUserOnlyDeadHead.Checked = False
    End Sub

    Private Sub chkMilDeadHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMilDeadHead.Click
        If chkMilOnlyDeadHead.Checked Then chkMilOnlyDeadHead.Checked = False
    End Sub

    ''' <summary>
    ''' Sends the date checkbox state together with both picker values. The picker values are sent
    ''' even when the pickers are disabled.
    ''' </summary>
    Private Sub btnSubTotals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubTotals.Click
        ShowSubTotals(chkIncDates.Checked, dtpFrom.Value, dtpTo.Value)
    End Sub

    ''' <summary>
    ''' When all aircraft are selected, the type combo is disabled, and it is enabled again when the
    ''' box is cleared.
    ''' </summary>
    Private Sub chkAllAcft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllAcft.CheckedChanged
        If chkAllAcft.Checked Then
            cboType.Enabled = False
        Else
            cboType.Enabled = True
        End If
    End Sub

    Private Sub chkCommand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCommand.CheckedChanged
        If chkCommand.Checked Then
            cboCmd.Enabled = False
        Else
            cboCmd.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' A checked box disables both pickers, and clearing it enables them.
    ''' </summary>
    Private Sub chkIncDates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIncDates.CheckedChanged
        If chkIncDates.Checked Then
            dtpFrom.Enabled = False
            dtpTo.Enabled = False
        Else
            dtpFrom.Enabled = True
            dtpTo.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Swaps the two dates so From never ends up later than To. Setting each Value raises the other
    ''' handler again, but the swap stops there. For example, with From = 10 and To set to 5, From
    ''' becomes 5 first, and its handler sees 5 &lt; 5 as false. Then To becomes 10, and 10 &lt; 5
    ''' is false, leaving From = 5 and To = 10.
    ''' </summary>
    Private Sub dtpTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged
        If dtpTo.Value < dtpFrom.Value Then
            Dim dt As Date = dtpFrom.Value
            dtpFrom.Value = dtpTo.Value
            dtpTo.Value = dt
        End If
    End Sub

    ''' <summary>
    ''' Mirrors dtpTo_ValueChanged, so the swap holds whichever picker the user edits.
    ''' </summary>
    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        If dtpTo.Value < dtpFrom.Value Then
            Dim dt As Date = dtpFrom.Value
            dtpFrom.Value = dtpTo.Value
            dtpTo.Value = dt
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ATPData()
    End Sub

    ''' <summary>
    ''' Changes made while bSettingUp is set are ignored, so filling the combo does not trigger a
    ''' refresh. Otherwise the refresh is deferred to Timer1 rather than run inline.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        If bSettingUp Then Exit Sub
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer disables itself before refreshing, so each time it is armed produces exactly one
    ''' ShowSubTotals call. Several type changes before the tick still give a single refresh.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ShowSubTotals(chkIncDates.Checked, dtpFrom.Value, dtpTo.Value)
    End Sub
End Class
