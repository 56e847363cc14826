' A search form that loads its filter combo boxes, restores a default aircraft type from the
' registry, and shows only the input control that fits the chosen search field. Its results list
' can jump the main form to the matching flight log record. Combo lists must be filled before any
' index is set on them. The form clears its shared reference in NORTENEXFunctions.My when it
' closes.
Option Explicit On 

Imports System.Windows.Forms
Imports System.Data
Imports Resco.Controls

Public Class frmSearch
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub


#End Region

    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim myData As New DataSet

        ' Setting cboField first raises its SelectedIndexChanged handler, which resets both
        ' compare combos and brings the first field's controls to the front before the other lists
        ' are loaded.
        cboField.SelectedIndex = 0
        cboCompare.SelectedIndex = 0
        cboCompText.SelectedIndex = 0

        NORTENEXFunctions.LoadICAOComboListBox(Me.cboICAO, False)
        Me.cboICAO.SelectedIndex = 0

        NORTENEXFunctions.LoadAcftComboListBox(cboType, False)

        Dim regKey As Microsoft.Win32.RegistryKey

        ' CreateSubKey opens the key or creates it under LocalMachine. The "-1" default marks a
        ' missing DefaultAC value, and in that case the first aircraft type is selected.
        regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        If Not regKey Is Nothing Then
            Dim strAC As String = CStr(regKey.GetValue("DefaultAC", "-1"))
            If strAC = "-1" Then
                cboType.SelectedIndex = 0
            Else
                ' CInt throws if the stored value is not numeric. The loop then selects the first
                ' item whose id matches, so every item in cboType must be a DataClasses.AcftType
                ' for the loop to run.
                Me.cboType.SelectedValue = CInt(strAC)
                Dim acft As DataClasses.AcftType
                For Each acft In cboType.Items
                    If acft.id = CInt(strAC) Then
                        cboType.SelectedItem = acft
                        Exit For
                    End If
                Next
            End If
            regKey.Close()
        End If


        NORTENEXFunctions.LoadEventCombo(cboTakeOff, DataClasses.EventInfo.EvntType.TakeOff)
        NORTENEXFunctions.LoadEventCombo(cboFltEvent, DataClasses.EventInfo.EvntType.InFlight)
        NORTENEXFunctions.LoadEventCombo(cboApproach, DataClasses.EventInfo.EvntType.Approach)
        NORTENEXFunctions.LoadEventCombo(cboLand, DataClasses.EventInfo.EvntType.Landing)

        cboTakeOff.SelectedIndex = 0
        cboFltEvent.SelectedIndex = 0
        cboApproach.SelectedIndex = 0
        cboLand.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The field editors overlap, so BringToFront decides which one the user sees. For example,
    ''' choosing "Crew" shows cboCompText, forces it to index 2, and puts txtSearchFor on top. An
    ''' unmatched value only resets both compare combos to index 0.
    ''' </summary>
    Private Sub cboField_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboField.SelectedIndexChanged
        Dim SelValue As String = CStr(Me.cboField.SelectedItem)
        Me.cboCompare.SelectedIndex = 0
        Me.cboCompText.SelectedIndex = 0
        Select Case SelValue
            Case "Date"
                Me.dtp1.BringToFront()
                Me.cboCompare.BringToFront()
            Case "From"
                Me.cboCompText.BringToFront()
                Me.cboICAO.BringToFront()
            Case "To"
                Me.cboCompText.BringToFront()
                Me.cboICAO.BringToFront()
            Case "Type"
                Me.cboCompText.BringToFront()
                Me.cboType.BringToFront()

            Case "Crew"
                Me.cboCompText.BringToFront()
                Me.cboCompText.SelectedIndex = 2
                Me.txtSearchFor.BringToFront()

            Case "Notes"
                Me.cboCompText.BringToFront()
                Me.cboCompText.SelectedIndex = 2
                Me.txtSearchFor.BringToFront()

            Case "Tail #"
                Me.cboCompText.BringToFront()
                Me.cboCompText.SelectedIndex = 2
                Me.txtSearchFor.BringToFront()

            Case "Times"
                ' Only this case sets cboCompare visible, and nothing in this form hides it again.
                Me.cboCompare.Visible = True
                Me.cboCompare.BringToFront()
                Me.txtSearchFor.BringToFront()

            Case "TakeOff Event"
                Me.cboCompText.BringToFront()
                Me.cboCompText.SelectedIndex = 0
                Me.cboTakeOff.BringToFront()
            Case "InFlight Event"
                Me.cboCompText.BringToFront()
                Me.cboCompText.SelectedIndex = 0
                Me.cboFltEvent.BringToFront()

            Case "Approach Event"
                Me.cboCompText.SelectedIndex = 0
                Me.cboCompText.BringToFront()
                Me.cboApproach.BringToFront()

            Case "Landing Event"
                Me.cboCompText.SelectedIndex = 0
                Me.cboCompText.BringToFront()
                Me.cboLand.BringToFront()

        End Select
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        NORTENEXFunctions.FillGrid(Me.AdvancedList1)
    End Sub

    Private Sub chkReturnAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReturnAll.CheckedChanged
        ' Disabling the panel also disables every control inside it, so no compare criteria can be
        ' edited while Return All is checked.
        If Me.chkReturnAll.Checked Then
            Me.pnlCompares.Enabled = False
        Else
            Me.pnlCompares.Enabled = True
        End If
    End Sub

    Private Sub frmSearch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Clears the shared reference so it no longer points at this form once it has closed.
        NORTENEXFunctions.My.frmSearch = Nothing
    End Sub

    ''' <summary>
    ''' EventID is read from the selected row before the cell index is checked, so clicks on cells
    ''' 0, 8 and 10, which do nothing, still need a selected row with that column. The new Row is
    ''' replaced at once.
    ''' </summary>
    Private Sub AdvancedList1_LinkClick(ByVal sender As Object, ByVal e As Resco.Controls.LinkEventArgs) Handles AdvancedList1.LinkClick
        Dim item As New Resco.Controls.Row
        Dim EvntID As Integer

        item = Me.AdvancedList1.SelectedRow
        EvntID = CType(item("EventID"), Integer)

        Select Case e.CellIndex
            Case 0, 8, 10
            Case 11
                ' Get the record number of the selected evens
                NORTENEXFunctions.My.frmMain.BindingContext(NORTENEXFunctions.My.frmMain.objdsNORTENEX, "tblFlightLogPPC").Position = CType(NORTENEXFunctions.FindOrdinal(NORTENEXFunctions.My.frmMain.objdsNORTENEX, EvntID), Integer)

                NORTENEXFunctions.My.frmMain.objdsNORTENEX_PositionChanged()
                NORTENEXFunctions.My.frmMain.DisplayCurrentRecord()
                NORTENEXFunctions.My.frmMain.BringToFront()
                NORTENEXFunctions.My.frmMain.Focus()

        End Select
    End Sub

    Private Sub frmSearch_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' The width is pinned to 700 after every resize, while the height stays free. Assigning
        ' the same width again does not change the size, so this does not loop.
        Me.Width = 700
    End Sub
End Class
