' Loads the user's preferences from a registry key under HKEY_LOCAL_MACHINE into the form's
' controls when the form opens, and writes them back when Button1 is clicked. Load fills the
' default-aircraft list from an SQL query through ExecSQL, then maps each stored string onto a
' control. The click handler reverses that mapping using the same value names and encodings, so
' the two methods must be changed together. Saving also pushes the chosen display formats and time
' base into frmMain and the shared TimeBase, then recalculates times before closing.
Imports Microsoft.Win32
Imports QuabeTor.TimeFunctions

Public Class frmUserPref
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    Private Sub frmUserPref_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsAC As New DataSet
        Dim StrSQL As String
        Dim TimeRules, regValue As String
        Dim ct As Integer

        'Get the aircraft database
        StrSQL = "SELECT AcftTypeID, AcftTypeName, booHeavy, booMultiEngine, booTurbine, booHighPerformance," & _
        " booTurboProp, booRetractable, booMilitary, booFighter, txtLongAcftName, txtActMaker, intSeatConfig" & _
        " FROM tblAcftType ORDER BY AcftTypeName"
        ' ExecSQL fills dsAC, and the combo binds to its first table. The combo shows AcftTypeName
        ' and returns AcftTypeID as SelectedValue, which is the value saved as DefaultAC.
        ExecSQL(StrSQL, ct, dsAC)
        cboDefAcft.DataSource = dsAC.Tables(0)
        cboDefAcft.DisplayMember = "AcftTypeName"
        cboDefAcft.ValueMember = "AcftTypeID"
        ' A starting index only; it is replaced below by the stored TimeTable value.
        cboService.SelectedIndex = 0

        'Get registry settings for user preferences
        Dim KeyVal As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")

        'Set time display preferences
        If KeyVal IsNot Nothing Then
            ' TimePref is a three-character string of "0"/"1" flags, one per radio pair, read with
            ' 1-based Mid. The default "101" selects Option2, Option3 and Option6.
            TimeRules = CStr(KeyVal.GetValue("TimePref", "101"))
            If Mid(TimeRules, 1, 1) = "1" Then
                Option2.Checked = True
            Else
                Option1.Checked = True
            End If
            If Mid(TimeRules, 2, 1) = "1" Then
                Option4.Checked = True
            Else
                Option3.Checked = True
            End If
            If Mid(TimeRules, 3, 1) = "1" Then
                Option6.Checked = True
            Else
                Option5.Checked = True
            End If
        End If

        'Set time rules
        cboService.SelectedIndex = System.Convert.ToInt16(Val(KeyVal.GetValue("TimeTable", "0")))

        'Set default aircraft preferences
        If KeyVal IsNot Nothing Then
            ' "-1" means no default aircraft is stored, so the first row is preselected. Setting
            ' SelectedIndex to 0 on an empty list throws, so the catch asks the user to add an
            ' aircraft and disables the check box.
            regValue = CStr(KeyVal.GetValue("DefaultAC", "-1"))
            If regValue = "-1" Then
                Try
                    cboDefAcft.SelectedIndex = 0
                Catch ex As Exception
                    MsgBox("Please Add an aircraft to your database", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Missing Information In Database")
                    chkDefAcft.Checked = False
                    chkDefAcft.Enabled = False
                End Try
            Else
                ' Selecting by value leaves SelectedValue as Nothing when the stored ID matches no
                ' row. The code then falls back to the first row, with the same empty-list
                ' handling.
                cboDefAcft.SelectedValue = CInt(regValue)
                chkDefAcft.Checked = True
                cboDefAcft.Enabled = True
                If cboDefAcft.SelectedValue Is Nothing Then
                    Try
                        cboDefAcft.SelectedIndex = 0
                    Catch ex As Exception
                        MsgBox("Please Add an aircraft to your database", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Missing Information In Database")
                        chkDefAcft.Checked = False
                        chkDefAcft.Enabled = False
                    End Try
                End If
            End If
        End If

        'Get the time input style
        If KeyVal IsNot Nothing Then
            regValue = CStr(KeyVal.GetValue("TimeInputStyle", "0"))
            ' The stored value is used directly as the combo index.
            cboTimeInStyle.SelectedIndex = CInt(regValue)
        End If

        'Set use last crew preference
        If KeyVal IsNot Nothing Then
            regValue = CStr(KeyVal.GetValue("CrewCopy", Boolean.TrueString))
            ' The value is saved as Checked.ToString, giving "True" or "False", and MakeBoolean
            ' turns that text back into the check state.
            chkUseLastCrew.Checked = MakeBoolean(regValue)
        End If

        'Set the primary use preference
        regValue = CStr(KeyVal.GetValue("AlwaysCivil", "1"))
        ' AlwaysCivil holds the index of cboPrimaryUse, which the PrimaryUse property also reads.
        ' The default "1" maps to FAR121 in priUse.
        cboPrimaryUse.SelectedIndex = CInt(regValue)

        'Is PIC or SIC the default?
        regValue = CStr(KeyVal.GetValue("DefaultPIC", "0"))
        ' "0" means neither box, "1" means PIC and "2" means SIC. Any other value leaves both
        ' boxes as designed.
        Select Case regValue
            Case "0"
                'Nothing is default
                chkPIC.Checked = False
                chkSIC.Checked = False
            Case "1"
                chkPIC.Checked = True
            Case "2"
                chkSIC.Checked = True
        End Select

        'Last to is next from preference
        If KeyVal IsNot Nothing Then
            regValue = CStr(KeyVal.GetValue("ToIsFrom", Boolean.TrueString))
            chkToIsFrom.Checked = MakeBoolean(regValue)
        End If

        'Time base determination
        If KeyVal IsNot Nothing Then
            Dim TimeNow As Date = DateTime.UtcNow
            ' Minutes between UTC and local time, found by converting the current UTC time to
            ' local time. For example, on a machine at UTC+2 this gives 120.
            Dim newTimebase As Short = CShort(DateDiff(DateInterval.Minute, TimeNow, TimeNow.ToLocalTime))
            regValue = CStr(KeyVal.GetValue("TimeBase", "UTC"))
            ' "UTC" sets TimeBase to the machine's local offset, and "Local" sets it to 0. Any
            ' other text is taken as a custom number of minutes: a stored "90" shows 1.5 hours in
            ' udOffset and sets TimeBase to 90.
            Select Case regValue
                Case "UTC"
                    rdoUTC.Checked = True
                    NORTENEXFunctions.TimeBase = newTimebase
                Case "Local"
                    rdoLocal.Checked = True
                    NORTENEXFunctions.TimeBase = 0
                Case Else
                    rdoCustom.Checked = True
                    udOffset.Value = CDec(CDbl(regValue) / 60)
                    NORTENEXFunctions.TimeBase = CShort(CInt(regValue))
            End Select
        End If

        KeyVal.Close()

    End Sub

    ''' <summary>
    ''' The order of these values must match the item order in cboPrimaryUse, because PrimaryUse
    ''' casts the combo index straight to this enum.
    ''' </summary>
    Public Enum priUse
        USMilitary
        FAR121
        User
    End Enum


    Public Property PrimaryUse() As priUse
        Get
            Return CType(cboPrimaryUse.SelectedIndex, priUse)
        End Get
        Set(ByVal Value As priUse)
            cboPrimaryUse.SelectedIndex = CInt(Value)
        End Set
    End Property

    ''' <summary>
    ''' Gives other code access to the default-aircraft combo, so it can read or replace it.
    ''' </summary>
    Public Property DangAcftCombo() As ComboBox
        Get
            Return cboDefAcft
        End Get
        Set(ByVal Value As ComboBox)
            cboDefAcft = Value
        End Set
    End Property

    ''' <summary>
    ''' Keeps the aircraft combo editable only while a default aircraft is switched on.
    ''' </summary>
    Private Sub chkDefAcft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Turn default aircraft on or off
        If chkDefAcft.Checked Then
            cboDefAcft.Enabled = True
        Else
            cboDefAcft.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim preference As String
        Dim NewTimeBase As Short
        Dim TimeNow As Date
        ' Opens the same key that Load reads, with write access, creating it if it does not exist.
        Dim KeyVal As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")

        'Save time related preferences
        If KeyVal IsNot Nothing Then
            ' Builds TimePref in the same character order Load reads it, and applies each choice
            ' to frmMain at once. For example, Option1, Option4 and Option5 give "010".
            If Option1.Checked Then
                preference = "0"
            Else
                preference = "1"
            End If
            If Option3.Checked Then
                preference &= "0"
                NORTENEXFunctions.My.frmMain.tbtBlock.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
            Else
                preference &= "1"
                NORTENEXFunctions.My.frmMain.tbtBlock.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HOURSTENTHS
            End If
            If Option5.Checked Then
                preference &= "0"
                NORTENEXFunctions.My.frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HHHmmm
            Else
                preference &= "1"
                NORTENEXFunctions.My.frmMain.SubCatDisplayFormat = frmMain.SubCatDsply.HoursTenths
            End If
            KeyVal.SetValue("TimePref", preference)
        End If

        'Save service selection
        If KeyVal IsNot Nothing Then
            preference = cboService.SelectedIndex.ToString
            KeyVal.SetValue("TimeTable", preference)
        End If

        If chkDefAcft.Checked Then
            ' Saves the AcftTypeID of the selected row, which Load restores through SelectedValue.
            KeyVal.SetValue("DefaultAC", cboDefAcft.SelectedValue.ToString)
        Else
            KeyVal.SetValue("DefaultAC", "-1")
        End If

        KeyVal.SetValue("CrewCopy", chkUseLastCrew.Checked.ToString)
        KeyVal.SetValue("AlwaysCivil", cboPrimaryUse.SelectedIndex.ToString)
        KeyVal.SetValue("TimeInputStyle", CStr(cboTimeInStyle.SelectedIndex))

        ' If both boxes were checked, SIC would win because it is tested last. The check handlers
        ' keep the boxes exclusive anyway.
        preference = "0"
        If chkPIC.Checked Then preference = "1"
        If chkSIC.Checked Then preference = "2"
        KeyVal.SetValue("DefaultPIC", preference)

        KeyVal.SetValue("ToIsFrom", chkToIsFrom.Checked.ToString)

        'Get timebase
        If rdoUTC.Checked Then
            ' In UTC mode the offset is worked out again at save time, so TimeBase follows the
            ' machine's current time zone.
            TimeNow = DateTime.UtcNow
            NewTimeBase = CShort(DateDiff(DateInterval.Minute, TimeNow, TimeNow.ToLocalTime))
            KeyVal.SetValue("TimeBase", "UTC")
            NORTENEXFunctions.My.frmMain.ToolTip1.SetToolTip(NORTENEXFunctions.My.frmMain.DateTimePicker1, "Block Out Date (Local Time)")
            NORTENEXFunctions.TimeBase = NewTimeBase
        End If
        If rdoLocal.Checked Then
            KeyVal.SetValue("TimeBase", "Local")
            NORTENEXFunctions.My.frmMain.ToolTip1.SetToolTip(NORTENEXFunctions.My.frmMain.DateTimePicker1, "Block Out Date (UTC)")
            NORTENEXFunctions.TimeBase = 0
        End If
        If rdoCustom.Checked Then
            ' The custom offset is stored in minutes, so 1.5 hours is written as 90. Load divides
            ' by 60 to show it again.
            KeyVal.SetValue("TimeBase", CStr(udOffset.Value * 60))
            NORTENEXFunctions.My.frmMain.ToolTip1.SetToolTip(NORTENEXFunctions.My.frmMain.DateTimePicker1, "Block Out Date (Custom Time Offset: " & CStr(udOffset.Value) & " hrs)")
            NORTENEXFunctions.TimeBase = Convert.ToInt16(udOffset.Value * 60)
        End If
        'Set current times to new timebase
        NORTENEXFunctions.My.frmMain.txtOut.TimeOffsetValue = NORTENEXFunctions.TimeBase
        ' Each of the out, off, on and in boxes gets the same TimeBase, so the times already shown
        ' use the new base.
        NORTENEXFunctions.My.frmMain.txtOff.TimeOffsetValue = NORTENEXFunctions.TimeBase
        NORTENEXFunctions.My.frmMain.txtOn.TimeOffsetValue = NORTENEXFunctions.TimeBase
        NORTENEXFunctions.My.frmMain.txtIn.TimeOffsetValue = NORTENEXFunctions.TimeBase

        KeyVal.Close()

        'Refresh
        FigureTimes()
        ' Runs after FigureTimes so frmMain recalculates and reformats its times with the settings
        ' just saved, before this form closes.
        ConfigureTimeStyle()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Checking one box clears the other. Clearing a box does not check the other, so "neither"
    ''' stays possible.
    ''' </summary>
    Private Sub chkPIC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPIC.CheckedChanged
        'Only one can be chosen
        If chkPIC.Checked Then chkSIC.Checked = False
    End Sub

    Private Sub chkSIC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSIC.CheckedChanged
        'Only one can be chosen
        If chkSIC.Checked Then chkPIC.Checked = False
    End Sub

    Private Sub chkDefAcft_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDefAcft.CheckedChanged
        'Turn default aircraft on or off
        If chkDefAcft.Checked Then
            cboDefAcft.Enabled = True
        Else
            cboDefAcft.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs each time the form is activated, so the default-aircraft box is disabled while the list
    ''' is empty and enabled again once aircraft exist.
    ''' </summary>
    Private Sub frmUserPref_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        'Make sure there are airfcraft in database
        If cboDefAcft.Items.Count = 0 Then
            chkDefAcft.Checked = False
            chkDefAcft.Enabled = False
        Else
            chkDefAcft.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The offset spinner can be edited only while the custom time base is selected.
    ''' </summary>
    Private Sub rdoCustom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCustom.CheckedChanged
        If rdoCustom.Checked Then
            udOffset.Enabled = True
        Else
            udOffset.Enabled = False
        End If
    End Sub

End Class
