Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.io
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.ToolTip1.SetToolTip(Me.PicControl1, "Pilot-in-Command, Second-in-Command, Deadhead, or No-Command")
        Me.PicControl1.Value = CType(0, Byte)
        Me.PicControl1.Visible = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(4, 20)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(112, 20)
        Me.DateTimePicker1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.DateTimePicker1, """Block Out"" Date (UTC)")
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.btnDayNight)
        Me.GroupBox4.Controls.Add(Me.btnSeat)
        Me.GroupBox4.Controls.Add(Me.cmdEventMinus)
        Me.GroupBox4.Controls.Add(Me.cmdLandPlus)
        Me.GroupBox4.Controls.Add(Me.cmdAppPlus)
        Me.GroupBox4.Controls.Add(Me.cmdInFltEventPlus)
        Me.GroupBox4.Controls.Add(Me.cmdTOPlus)
        Me.GroupBox4.Controls.Add(Me.cboLand)
        Me.GroupBox4.Controls.Add(Me.cboApproach)
        Me.GroupBox4.Controls.Add(Me.cboInflight)
        Me.GroupBox4.Controls.Add(Me.cboTakeOff)
        Me.GroupBox4.Controls.Add(Me.ListView1)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 304)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(416, 164)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Events Accomplished"
        '
        'btnDayNight
        '
        Me.btnDayNight.BackColor = System.Drawing.Color.Yellow
        Me.btnDayNight.Location = New System.Drawing.Point(156, 72)
        Me.btnDayNight.Name = "btnDayNight"
        Me.btnDayNight.Size = New System.Drawing.Size(48, 24)
        Me.btnDayNight.TabIndex = 45
        Me.btnDayNight.Text = "Day"
        Me.ToolTip1.SetToolTip(Me.btnDayNight, "Toggle Event Type Day/Night")
        '
        'btnSeat
        '
        Me.btnSeat.BackColor = System.Drawing.Color.YellowGreen
        Me.btnSeat.Location = New System.Drawing.Point(156, 40)
        Me.btnSeat.Name = "btnSeat"
        Me.btnSeat.Size = New System.Drawing.Size(48, 24)
        Me.btnSeat.TabIndex = 44
        Me.btnSeat.Text = "Left"
        Me.ToolTip1.SetToolTip(Me.btnSeat, "Toggle Seat Used for Event")
        '
        'cmdEventMinus
        '
        Me.cmdEventMinus.BackColor = System.Drawing.Color.Red
        Me.cmdEventMinus.Location = New System.Drawing.Point(120, 112)
        Me.cmdEventMinus.Name = "cmdEventMinus"
        Me.cmdEventMinus.Size = New System.Drawing.Size(16, 16)
        Me.cmdEventMinus.TabIndex = 15
        Me.cmdEventMinus.Text = "-"
        Me.ToolTip1.SetToolTip(Me.cmdEventMinus, "Remove/Decrement Selected Event")
        '
        'cmdLandPlus
        '
        Me.cmdLandPlus.BackColor = System.Drawing.Color.Red
        Me.cmdLandPlus.Location = New System.Drawing.Point(120, 88)
        Me.cmdLandPlus.Name = "cmdLandPlus"
        Me.cmdLandPlus.Size = New System.Drawing.Size(16, 16)
        Me.cmdLandPlus.TabIndex = 14
        Me.cmdLandPlus.Text = "+"
        Me.ToolTip1.SetToolTip(Me.cmdLandPlus, "Add/Increment This Event")
        '
        'cmdAppPlus
        '
        Me.cmdAppPlus.BackColor = System.Drawing.Color.Red
        Me.cmdAppPlus.Location = New System.Drawing.Point(120, 64)
        Me.cmdAppPlus.Name = "cmdAppPlus"
        Me.cmdAppPlus.Size = New System.Drawing.Size(16, 16)
        Me.cmdAppPlus.TabIndex = 13
        Me.cmdAppPlus.Text = "+"
        Me.ToolTip1.SetToolTip(Me.cmdAppPlus, "Add/Increment This Event")
        '
        'cmdInFltEventPlus
        '
        Me.cmdInFltEventPlus.BackColor = System.Drawing.Color.Red
        Me.cmdInFltEventPlus.Location = New System.Drawing.Point(120, 40)
        Me.cmdInFltEventPlus.Name = "cmdInFltEventPlus"
        Me.cmdInFltEventPlus.Size = New System.Drawing.Size(16, 16)
        Me.cmdInFltEventPlus.TabIndex = 12
        Me.cmdInFltEventPlus.Text = "+"
        Me.ToolTip1.SetToolTip(Me.cmdInFltEventPlus, "Add/Increment This Event")
        '
        'cmdTOPlus
        '
        Me.cmdTOPlus.BackColor = System.Drawing.Color.Red
        Me.cmdTOPlus.Location = New System.Drawing.Point(120, 16)
        Me.cmdTOPlus.Name = "cmdTOPlus"
        Me.cmdTOPlus.Size = New System.Drawing.Size(16, 16)
        Me.cmdTOPlus.TabIndex = 11
        Me.cmdTOPlus.Text = "+"
        Me.ToolTip1.SetToolTip(Me.cmdTOPlus, "Add/Increment This Event")
        '
        'cboLand
        '
        Me.cboLand.DataSource = Me.objdsNORTENEX.tblEventInfoLand
        Me.cboLand.DisplayMember = "EventName"
        Me.cboLand.Location = New System.Drawing.Point(4, 88)
        Me.cboLand.Name = "cboLand"
        Me.cboLand.Size = New System.Drawing.Size(112, 21)
        Me.cboLand.TabIndex = 38
        Me.cboLand.ValueMember = "EventInfoID"
        '
        'objdsNORTENEX
        '
        Me.objdsNORTENEX.DataSetName = "dsNORTENEX"
        Me.objdsNORTENEX.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'cboApproach
        '
        Me.cboApproach.DataSource = Me.objdsNORTENEX.tblEventInfoApproach
        Me.cboApproach.DisplayMember = "EventName"
        Me.cboApproach.Location = New System.Drawing.Point(4, 64)
        Me.cboApproach.Name = "cboApproach"
        Me.cboApproach.Size = New System.Drawing.Size(112, 21)
        Me.cboApproach.TabIndex = 37
        Me.cboApproach.ValueMember = "EventInfoID"
        '
        'cboInflight
        '
        Me.cboInflight.DataSource = Me.objdsNORTENEX.tblEventInfoInFlight
        Me.cboInflight.DisplayMember = "EventName"
        Me.cboInflight.Location = New System.Drawing.Point(4, 40)
        Me.cboInflight.Name = "cboInflight"
        Me.cboInflight.Size = New System.Drawing.Size(112, 21)
        Me.cboInflight.TabIndex = 36
        Me.cboInflight.ValueMember = "EventInfoID"
        '
        'cboTakeOff
        '
        Me.cboTakeOff.DataSource = Me.objdsNORTENEX.tblEventInfoTakeOff
        Me.cboTakeOff.DisplayMember = "EventName"
        Me.cboTakeOff.Location = New System.Drawing.Point(4, 16)
        Me.cboTakeOff.Name = "cboTakeOff"
        Me.cboTakeOff.Size = New System.Drawing.Size(112, 21)
        Me.cboTakeOff.TabIndex = 35
        Me.cboTakeOff.ValueMember = "EventInfoID"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(208, 8)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(200, 156)
        Me.ListView1.TabIndex = 34
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "#"
        Me.ColumnHeader1.Width = 30
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Event"
        Me.ColumnHeader3.Width = 300
        '
        'lblCrew
        '
        Me.lblCrew.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCrew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCrew.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblCrew.Location = New System.Drawing.Point(144, 112)
        Me.lblCrew.Name = "lblCrew"
        Me.lblCrew.Size = New System.Drawing.Size(276, 16)
        Me.lblCrew.TabIndex = 45
        Me.lblCrew.Text = "Crew"
        Me.lblCrew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNotes
        '
        Me.lblNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblNotes.Location = New System.Drawing.Point(144, 184)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(276, 16)
        Me.lblNotes.TabIndex = 44
        Me.lblNotes.Text = "Notes"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblIn)
        Me.GroupBox2.Controls.Add(Me.lblOn)
        Me.GroupBox2.Controls.Add(Me.lblOff)
        Me.GroupBox2.Controls.Add(Me.lblOut)
        Me.GroupBox2.Controls.Add(Me.txtOut)
        Me.GroupBox2.Controls.Add(Me.txtOff)
        Me.GroupBox2.Controls.Add(Me.txtOn)
        Me.GroupBox2.Controls.Add(Me.txtIn)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 136)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(136, 120)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "Time Input Areaa")
        '
        'lblIn
        '
        Me.lblIn.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblIn.Location = New System.Drawing.Point(16, 88)
        Me.lblIn.Name = "lblIn"
        Me.lblIn.Size = New System.Drawing.Size(30, 16)
        Me.lblIn.TabIndex = 9
        Me.lblIn.Text = "In:"
        Me.lblIn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOn
        '
        Me.lblOn.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblOn.Location = New System.Drawing.Point(16, 64)
        Me.lblOn.Name = "lblOn"
        Me.lblOn.Size = New System.Drawing.Size(30, 16)
        Me.lblOn.TabIndex = 8
        Me.lblOn.Text = "On:"
        Me.lblOn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOff
        '
        Me.lblOff.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblOff.Location = New System.Drawing.Point(16, 40)
        Me.lblOff.Name = "lblOff"
        Me.lblOff.Size = New System.Drawing.Size(30, 16)
        Me.lblOff.TabIndex = 7
        Me.lblOff.Text = "Off:"
        Me.lblOff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOut
        '
        Me.lblOut.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblOut.Location = New System.Drawing.Point(16, 16)
        Me.lblOut.Name = "lblOut"
        Me.lblOut.Size = New System.Drawing.Size(30, 16)
        Me.lblOut.TabIndex = 6
        Me.lblOut.Text = "Out:"
        Me.lblOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.SystemColors.Control
        Me.txtOut.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.txtOut.Location = New System.Drawing.Point(48, 16)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(77, 20)
        Me.txtOut.TabIndex = 53
        Me.txtOut.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.ClockOnly
        Me.txtOut.TimeOffsetValue = CType(300, Short)
        Me.txtOut.TimeString = ""
        Me.txtOut.ValueMinutes = -1
        '
        'txtOff
        '
        Me.txtOff.BackColor = System.Drawing.SystemColors.Control
        Me.txtOff.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.txtOff.Location = New System.Drawing.Point(48, 40)
        Me.txtOff.Name = "txtOff"
        Me.txtOff.Size = New System.Drawing.Size(77, 20)
        Me.txtOff.TabIndex = 53
        Me.txtOff.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.ClockOnly
        Me.txtOff.TimeOffsetValue = CType(300, Short)
        Me.txtOff.TimeString = ""
        Me.txtOff.ValueMinutes = -1
        '
        'txtOn
        '
        Me.txtOn.BackColor = System.Drawing.SystemColors.Control
        Me.txtOn.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.txtOn.Location = New System.Drawing.Point(48, 64)
        Me.txtOn.Name = "txtOn"
        Me.txtOn.Size = New System.Drawing.Size(77, 20)
        Me.txtOn.TabIndex = 53
        Me.txtOn.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.ClockOnly
        Me.txtOn.TimeOffsetValue = CType(300, Short)
        Me.txtOn.TimeString = ""
        Me.txtOn.ValueMinutes = -1
        '
        'txtIn
        '
        Me.txtIn.BackColor = System.Drawing.SystemColors.Control
        Me.txtIn.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.txtIn.Location = New System.Drawing.Point(48, 88)
        Me.txtIn.Name = "txtIn"
        Me.txtIn.Size = New System.Drawing.Size(77, 20)
        Me.txtIn.TabIndex = 53
        Me.txtIn.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.ClockOnly
        Me.txtIn.TimeOffsetValue = CType(300, Short)
        Me.txtIn.TimeString = ""
        Me.txtIn.ValueMinutes = -1
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label14.Location = New System.Drawing.Point(312, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Tail"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboTail
        '
        Me.cboTail.Location = New System.Drawing.Point(312, 80)
        Me.cboTail.Name = "cboTail"
        Me.cboTail.Size = New System.Drawing.Size(80, 21)
        Me.cboTail.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.cboTail, "Aircraft Identification")
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label11.Location = New System.Drawing.Point(192, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Block"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFlight
        '
        Me.lblFlight.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblFlight.Location = New System.Drawing.Point(120, 4)
        Me.lblFlight.Name = "lblFlight"
        Me.lblFlight.Size = New System.Drawing.Size(56, 16)
        Me.lblFlight.TabIndex = 35
        Me.lblFlight.Text = "Flight"
        Me.lblFlight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label9.Location = New System.Drawing.Point(264, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 16)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Flight/Msn#"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label8.Location = New System.Drawing.Point(4, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 16)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Date"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboFrom
        '
        Me.cboFrom.DataSource = Me.objdsNORTENEX.tblICAO
        Me.cboFrom.DisplayMember = "ICAO"
        Me.cboFrom.Location = New System.Drawing.Point(4, 80)
        Me.cboFrom.Name = "cboFrom"
        Me.cboFrom.Size = New System.Drawing.Size(80, 21)
        Me.cboFrom.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cboFrom, "Departure Location")
        Me.cboFrom.ValueMember = "ICAOID"
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label7.Location = New System.Drawing.Point(208, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Type"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboType
        '
        Me.cboType.DataSource = Me.objdsNORTENEX.tblAcftType
        Me.cboType.DisplayMember = "AcftTypeName"
        Me.cboType.Location = New System.Drawing.Point(208, 80)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(80, 21)
        Me.cboType.TabIndex = 5
        Me.cboType.Tag = ""
        Me.ToolTip1.SetToolTip(Me.cboType, "Aircraft Type")
        Me.cboType.ValueMember = "AcftTypeID"
        '
        'cboTo
        '
        Me.cboTo.DataSource = Me.objdsNORTENEX.tblICAO_1
        Me.cboTo.DisplayMember = "ICAO_1"
        Me.cboTo.Location = New System.Drawing.Point(104, 80)
        Me.cboTo.Name = "cboTo"
        Me.cboTo.Size = New System.Drawing.Size(80, 21)
        Me.cboTo.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cboTo, "Arrival Location")
        Me.cboTo.ValueMember = "ICAOID_1"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label6.Location = New System.Drawing.Point(104, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "To"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label5.Location = New System.Drawing.Point(4, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "From"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEventID
        '
        Me.txtEventID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEventID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objdsNORTENEX, "tblFlightLogPPC.EventID"))
        Me.txtEventID.Enabled = False
        Me.txtEventID.Location = New System.Drawing.Point(720, 392)
        Me.txtEventID.Name = "txtEventID"
        Me.txtEventID.ReadOnly = True
        Me.txtEventID.Size = New System.Drawing.Size(56, 20)
        Me.txtEventID.TabIndex = 44
        Me.txtEventID.Text = ""
        '
        'objdsLogBook
        '
        Me.objdsLogBook.DataSetName = "dsLogBook"
        Me.objdsLogBook.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'cboSeat
        '
        Me.cboSeat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSeat.DisplayMember = "intSeatConfig"
        Me.cboSeat.Enabled = False
        Me.cboSeat.Location = New System.Drawing.Point(736, 488)
        Me.cboSeat.Name = "cboSeat"
        Me.cboSeat.Size = New System.Drawing.Size(40, 21)
        Me.cboSeat.TabIndex = 53
        Me.cboSeat.TabStop = False
        Me.cboSeat.Tag = ""
        Me.cboSeat.ValueMember = "AcftTypeID"
        '
        'pnlAux
        '
        Me.pnlAux.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAux.BackColor = System.Drawing.Color.Transparent
        Me.pnlAux.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAux.Controls.Add(Me.nPax)
        Me.pnlAux.Controls.Add(Me.pnlCustomButton)
        Me.pnlAux.Controls.Add(Me.Label16)
        Me.pnlAux.Controls.Add(Me.Label15)
        Me.pnlAux.Controls.Add(Me.txtCargo)
        Me.pnlAux.Controls.Add(Me.GroupBox1)
        Me.pnlAux.Controls.Add(Me.Button5)
        Me.pnlAux.Controls.Add(Me.Button4)
        Me.pnlAux.Controls.Add(Me.Button3)
        Me.pnlAux.Controls.Add(Me.Button2)
        Me.pnlAux.Controls.Add(Me.Button1)
        Me.pnlAux.Controls.Add(Me.TextBoxTime1)
        Me.pnlAux.Controls.Add(Me.TextBoxTime2)
        Me.pnlAux.Controls.Add(Me.TextBoxTime3)
        Me.pnlAux.Controls.Add(Me.TextBoxTime4)
        Me.pnlAux.Controls.Add(Me.TextBoxTime5)
        Me.pnlAux.Controls.Add(Me.TextBoxTime6)
        Me.pnlAux.Controls.Add(Me.TextBoxTime7)
        Me.pnlAux.Controls.Add(Me.TextBoxTime8)
        Me.pnlAux.Controls.Add(Me.TextBoxTime9)
        Me.pnlAux.Controls.Add(Me.TextBoxTime10)
        Me.pnlAux.Controls.Add(Me.TextBoxTime11)
        Me.pnlAux.Controls.Add(Me.TextBoxTime12)
        Me.pnlAux.Controls.Add(Me.TextBoxTime13)
        Me.pnlAux.Controls.Add(Me.TextBoxTime14)
        Me.pnlAux.Controls.Add(Me.TextBoxTime15)
        Me.pnlAux.Location = New System.Drawing.Point(432, 40)
        Me.pnlAux.Name = "pnlAux"
        Me.pnlAux.Size = New System.Drawing.Size(360, 304)
        Me.pnlAux.TabIndex = 16
        '
        'nPax
        '
        Me.nPax.Location = New System.Drawing.Point(240, 248)
        Me.nPax.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nPax.Name = "nPax"
        Me.nPax.Size = New System.Drawing.Size(76, 20)
        Me.nPax.TabIndex = 72
        Me.nPax.ThousandsSeparator = True
        '
        'pnlCustomButton
        '
        Me.pnlCustomButton.Controls.Add(Me.Button7)
        Me.pnlCustomButton.Controls.Add(Me.Button6)
        Me.pnlCustomButton.Controls.Add(Me.Button15)
        Me.pnlCustomButton.Controls.Add(Me.Button14)
        Me.pnlCustomButton.Controls.Add(Me.Button13)
        Me.pnlCustomButton.Controls.Add(Me.Button12)
        Me.pnlCustomButton.Controls.Add(Me.Button11)
        Me.pnlCustomButton.Controls.Add(Me.Button10)
        Me.pnlCustomButton.Controls.Add(Me.Button9)
        Me.pnlCustomButton.Controls.Add(Me.Button8)
        Me.pnlCustomButton.Location = New System.Drawing.Point(8, 16)
        Me.pnlCustomButton.Name = "pnlCustomButton"
        Me.pnlCustomButton.Size = New System.Drawing.Size(80, 248)
        Me.pnlCustomButton.TabIndex = 71
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(0, 72)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 24)
        Me.Button7.TabIndex = 80
        Me.Button7.Text = "Solo"
        Me.ToolTip1.SetToolTip(Me.Button7, "Enter Entire Flight/Block Time in this category")
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(0, 216)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(80, 24)
        Me.Button6.TabIndex = 79
        Me.Button6.Text = "Custom 2"
        Me.ToolTip1.SetToolTip(Me.Button6, "Enter Entire Flight/Block Time in this category")
        '
        'Button15
        '
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Location = New System.Drawing.Point(0, 192)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(80, 24)
        Me.Button15.TabIndex = 78
        Me.Button15.Text = "Custom 1"
        Me.ToolTip1.SetToolTip(Me.Button15, "Enter Entire Flight/Block Time in this category")
        '
        'Button14
        '
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Location = New System.Drawing.Point(0, 168)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(80, 24)
        Me.Button14.TabIndex = 77
        Me.Button14.Text = "Simulator"
        Me.ToolTip1.SetToolTip(Me.Button14, "Enter Entire Flight/Block Time in this category")
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Location = New System.Drawing.Point(0, 144)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(80, 24)
        Me.Button13.TabIndex = 76
        Me.Button13.Text = "Formation"
        Me.ToolTip1.SetToolTip(Me.Button13, "Enter Entire Flight/Block Time in this category")
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Location = New System.Drawing.Point(0, 120)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(80, 24)
        Me.Button12.TabIndex = 75
        Me.Button12.Text = "Sim IFR"
        Me.ToolTip1.SetToolTip(Me.Button12, "Enter Entire Flight/Block Time in this category")
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Location = New System.Drawing.Point(0, 96)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(80, 24)
        Me.Button11.TabIndex = 74
        Me.Button11.Text = "Dual Rec'vd"
        Me.ToolTip1.SetToolTip(Me.Button11, "Enter Entire Flight/Block Time in this category")
        '
        'Button10
        '
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(0, 48)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 24)
        Me.Button10.TabIndex = 73
        Me.Button10.Text = "X-Country"
        Me.ToolTip1.SetToolTip(Me.Button10, "Enter Entire Flight/Block Time in this category")
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(0, 24)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(80, 24)
        Me.Button9.TabIndex = 72
        Me.Button9.Text = "IFR"
        Me.ToolTip1.SetToolTip(Me.Button9, "Enter Entire Flight/Block Time in this category")
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(0, 0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(80, 24)
        Me.Button8.TabIndex = 71
        Me.Button8.Text = "Night"
        Me.ToolTip1.SetToolTip(Me.Button8, "Enter Entire Flight/Block Time in this category")
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(168, 280)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 20)
        Me.Label16.TabIndex = 53
        Me.Label16.Text = "Cargo:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(168, 248)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 20)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "Passengers:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCargo
        '
        Me.ErrorProvider1.SetIconAlignment(Me.txtCargo, System.Windows.Forms.ErrorIconAlignment.MiddleRight)
        Me.txtCargo.Location = New System.Drawing.Point(240, 280)
        Me.txtCargo.Name = "txtCargo"
        Me.txtCargo.Size = New System.Drawing.Size(112, 20)
        Me.txtCargo.TabIndex = 20
        Me.txtCargo.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtCargo, "Total Cargo Weight Carried")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnPO)
        Me.GroupBox1.Controls.Add(Me.btnPSO)
        Me.GroupBox1.Controls.Add(Me.udSplitCount)
        Me.GroupBox1.Location = New System.Drawing.Point(168, 184)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 48)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Splits"
        '
        'btnPO
        '
        Me.btnPO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPO.Location = New System.Drawing.Point(72, 16)
        Me.btnPO.Name = "btnPO"
        Me.btnPO.Size = New System.Drawing.Size(48, 24)
        Me.btnPO.TabIndex = 17
        Me.btnPO.Text = "P/O"
        Me.ToolTip1.SetToolTip(Me.btnPO, "Split Flight Time between Primary and Other: Local")
        '
        'btnPSO
        '
        Me.btnPSO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPSO.Location = New System.Drawing.Point(16, 16)
        Me.btnPSO.Name = "btnPSO"
        Me.btnPSO.Size = New System.Drawing.Size(48, 24)
        Me.btnPSO.TabIndex = 16
        Me.btnPSO.Text = "P/S/O"
        Me.ToolTip1.SetToolTip(Me.btnPSO, "Split Flight/Block Time between Primary, Secondary, and Other: Mission")
        '
        'udSplitCount
        '
        Me.udSplitCount.Location = New System.Drawing.Point(128, 16)
        Me.udSplitCount.Name = "udSplitCount"
        Me.udSplitCount.Size = New System.Drawing.Size(48, 20)
        Me.udSplitCount.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.udSplitCount, "Number of Crewmembers to Split the Times for")
        Me.udSplitCount.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(192, 112)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 24)
        Me.Button5.TabIndex = 25
        Me.Button5.Text = "Other"
        Me.ToolTip1.SetToolTip(Me.Button5, "Enter Entire Flight/Block Time in this category")
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(192, 88)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 24)
        Me.Button4.TabIndex = 24
        Me.Button4.Text = "Evaluator"
        Me.ToolTip1.SetToolTip(Me.Button4, "Enter Entire Flight/Block Time in this category")
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(192, 64)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 24)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "Instructor"
        Me.ToolTip1.SetToolTip(Me.Button3, "Enter Entire Flight/Block Time in this category")
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(192, 40)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 24)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "Secondary"
        Me.ToolTip1.SetToolTip(Me.Button2, "Enter Entire Flight/Block Time in this category")
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(192, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 24)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "Primary"
        Me.ToolTip1.SetToolTip(Me.Button1, "Enter Entire Flight/Block Time in this category")
        '
        'TextBoxTime1
        '
        Me.TextBoxTime1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime1.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime1.Location = New System.Drawing.Point(272, 16)
        Me.TextBoxTime1.Name = "TextBoxTime1"
        Me.TextBoxTime1.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime1.TabIndex = 63
        Me.TextBoxTime1.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.TextBoxTime1.TimeOffsetValue = CType(300, Short)
        Me.TextBoxTime1.TimeString = ""
        Me.TextBoxTime1.ValueMinutes = -1
        '
        'TextBoxTime2
        '
        Me.TextBoxTime2.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime2.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime2.Location = New System.Drawing.Point(272, 40)
        Me.TextBoxTime2.Name = "TextBoxTime2"
        Me.TextBoxTime2.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime2.TabIndex = 64
        Me.TextBoxTime2.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.TextBoxTime2.TimeOffsetValue = CType(300, Short)
        Me.TextBoxTime2.TimeString = ""
        Me.TextBoxTime2.ValueMinutes = -1
        '
        'TextBoxTime3
        '
        Me.TextBoxTime3.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime3.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime3.Location = New System.Drawing.Point(272, 64)
        Me.TextBoxTime3.Name = "TextBoxTime3"
        Me.TextBoxTime3.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime3.TabIndex = 65
        Me.TextBoxTime3.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.TextBoxTime3.TimeOffsetValue = CType(300, Short)
        Me.TextBoxTime3.TimeString = ""
        Me.TextBoxTime3.ValueMinutes = -1
        '
        'TextBoxTime4
        '
        Me.TextBoxTime4.BackColor = System.Drawing.SystemColors.Control
    End Sub

End Class
