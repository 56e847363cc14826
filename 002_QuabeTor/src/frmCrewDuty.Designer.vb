Partial Class frmCrewDuty
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents ListView1 As System.Windows.Forms.ListView
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Friend WithEvents colValue As System.Windows.Forms.ColumnHeader
	Friend WithEvents colTime As System.Windows.Forms.ColumnHeader
	Friend WithEvents colDescription As System.Windows.Forms.ColumnHeader
	Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
	Friend WithEvents btnRemove As System.Windows.Forms.Button
	Friend WithEvents btnClear As System.Windows.Forms.Button
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents txtUTC As System.Windows.Forms.TextBox
	Friend WithEvents tbtCDTLimit As TextBoxTime.TextBoxTime
	Friend WithEvents tbtFDPLimit As TextBoxTime.TextBoxTime
	Friend WithEvents tbtTimeAloftLimit As TextBoxTime.TextBoxTime
	Friend WithEvents tbtTimeAloftLeft As TextBoxTime.TextBoxTime
	Friend WithEvents tbtFDPLeft As TextBoxTime.TextBoxTime
	Friend WithEvents tbtCDTLeft As TextBoxTime.TextBoxTime
	Friend WithEvents tbtValue As TextBoxTime.TextBoxTime
	Friend WithEvents dtpDayEnd As System.Windows.Forms.DateTimePicker
	Friend WithEvents txtNote As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Friend WithEvents btnEdit As System.Windows.Forms.Button
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents btnInsert As System.Windows.Forms.Button
  Friend WithEvents gbTime As System.Windows.Forms.GroupBox
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCrewDuty))
    Me.ListView1 = New System.Windows.Forms.ListView
    Me.colValue = New System.Windows.Forms.ColumnHeader
    Me.colTime = New System.Windows.Forms.ColumnHeader
    Me.colDescription = New System.Windows.Forms.ColumnHeader
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.GroupBox3 = New System.Windows.Forms.GroupBox
    Me.tbtCDTLeft = New TextBoxTime.TextBoxTime
    Me.tbtFDPLeft = New TextBoxTime.TextBoxTime
    Me.tbtTimeAloftLeft = New TextBoxTime.TextBoxTime
    Me.tbtCDTLimit = New TextBoxTime.TextBoxTime
    Me.tbtFDPLimit = New TextBoxTime.TextBoxTime
    Me.tbtTimeAloftLimit = New TextBoxTime.TextBoxTime
    Me.Label5 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.gbTime = New System.Windows.Forms.GroupBox
    Me.txtUTC = New System.Windows.Forms.TextBox
    Me.Button1 = New System.Windows.Forms.Button
    Me.Label1 = New System.Windows.Forms.Label
    Me.dtpStart = New System.Windows.Forms.DateTimePicker
    Me.Label7 = New System.Windows.Forms.Label
    Me.dtpDayEnd = New System.Windows.Forms.DateTimePicker
    Me.tbtValue = New TextBoxTime.TextBoxTime
    Me.GroupBox4 = New System.Windows.Forms.GroupBox
    Me.GroupBox5 = New System.Windows.Forms.GroupBox
    Me.txtNote = New System.Windows.Forms.TextBox
    Me.btnRemove = New System.Windows.Forms.Button
    Me.btnClear = New System.Windows.Forms.Button
    Me.btnEdit = New System.Windows.Forms.Button
    Me.btnCancel = New System.Windows.Forms.Button
    Me.btnInsert = New System.Windows.Forms.Button
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.gbTime.SuspendLayout()
    Me.GroupBox4.SuspendLayout()
    Me.GroupBox5.SuspendLayout()
    Me.SuspendLayout()
    '
    'ListView1
    '
    Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)), System.Windows.Forms.AnchorStyles)
    Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colValue, Me.colTime, Me.colDescription})
    Me.ListView1.FullRowSelect = True
    Me.ListView1.HideSelection = False
    Me.ListView1.Location = New System.Drawing.Point(128, 24)
    Me.ListView1.MultiSelect = False
    Me.ListView1.Name = "ListView1"
    Me.ListView1.Size = New System.Drawing.Size(264, 200)
    Me.ListView1.TabIndex = 0
    Me.ListView1.View = System.Windows.Forms.View.Details
    '
    'colValue
    '
    Me.colValue.Text = "Value"
    Me.colValue.Width = 48
    '
    'colTime
    '
    Me.colTime.Text = "Time At Value"
    Me.colTime.Width = 94
    '
    'colDescription
    '
    Me.colDescription.Text = "Description"
    Me.colDescription.Width = 118
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.GroupBox3)
    Me.GroupBox1.Controls.Add(Me.gbTime)
    Me.GroupBox1.Controls.Add(Me.Button1)
    Me.GroupBox1.Controls.Add(Me.Label1)
    Me.GroupBox1.Controls.Add(Me.dtpStart)
    Me.GroupBox1.Location = New System.Drawing.Point(8, 16)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(400, 208)
    Me.GroupBox1.TabIndex = 1
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Crew Duty Calculator"
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.tbtCDTLeft)
    Me.GroupBox3.Controls.Add(Me.tbtFDPLeft)
    Me.GroupBox3.Controls.Add(Me.tbtTimeAloftLeft)
    Me.GroupBox3.Controls.Add(Me.tbtCDTLimit)
    Me.GroupBox3.Controls.Add(Me.tbtFDPLimit)
    Me.GroupBox3.Controls.Add(Me.tbtTimeAloftLimit)
    Me.GroupBox3.Controls.Add(Me.Label5)
    Me.GroupBox3.Controls.Add(Me.Label4)
    Me.GroupBox3.Controls.Add(Me.Label3)
    Me.GroupBox3.Controls.Add(Me.Label2)
    Me.GroupBox3.Controls.Add(Me.Label6)
    Me.GroupBox3.Location = New System.Drawing.Point(40, 64)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(320, 136)
    Me.GroupBox3.TabIndex = 4
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "Duty Limits"
    '
    'tbtCDTLeft
    '
    Me.tbtCDTLeft.BackColor = System.Drawing.SystemColors.Control
    Me.tbtCDTLeft.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.AnyCharacter
    Me.tbtCDTLeft.Enabled = False
    Me.tbtCDTLeft.Location = New System.Drawing.Point(224, 88)
    Me.tbtCDTLeft.Name = "tbtCDTLeft"
    Me.tbtCDTLeft.Size = New System.Drawing.Size(77, 20)
    Me.tbtCDTLeft.TabIndex = 56
    Me.tbtCDTLeft.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
    Me.tbtCDTLeft.TimeOffsetValue = CType(300, Short)
    Me.tbtCDTLeft.TimeString = ""
    Me.tbtCDTLeft.ValueMinutes = -1
    '
    'tbtFDPLeft
    '
    Me.tbtFDPLeft.BackColor = System.Drawing.SystemColors.Control
    Me.tbtFDPLeft.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.AnyCharacter
    Me.tbtFDPLeft.Enabled = False
    Me.tbtFDPLeft.Location = New System.Drawing.Point(224, 64)
    Me.tbtFDPLeft.Name = "tbtFDPLeft"
    Me.tbtFDPLeft.Size = New System.Drawing.Size(77, 20)
    Me.tbtFDPLeft.TabIndex = 55
    Me.tbtFDPLeft.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
    Me.tbtFDPLeft.TimeOffsetValue = CType(300, Short)
    Me.tbtFDPLeft.TimeString = ""
    Me.tbtFDPLeft.ValueMinutes = -1
    '
    'tbtTimeAloftLeft
    '
    Me.tbtTimeAloftLeft.BackColor = System.Drawing.SystemColors.Control
    Me.tbtTimeAloftLeft.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.AnyCharacter
    Me.tbtTimeAloftLeft.Enabled = False
    Me.tbtTimeAloftLeft.Location = New System.Drawing.Point(224, 40)
    Me.tbtTimeAloftLeft.Name = "tbtTimeAloftLeft"
    Me.tbtTimeAloftLeft.Size = New System.Drawing.Size(77, 20)
    Me.tbtTimeAloftLeft.TabIndex = 54
    Me.tbtTimeAloftLeft.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
    Me.tbtTimeAloftLeft.TimeOffsetValue = CType(300, Short)
    Me.tbtTimeAloftLeft.TimeString = ""
    Me.tbtTimeAloftLeft.ValueMinutes = -1
    '
    'tbtCDTLimit
    '
    Me.tbtCDTLimit.BackColor = System.Drawing.SystemColors.Control
    Me.tbtCDTLimit.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.AnyCharacter
    Me.tbtCDTLimit.Location = New System.Drawing.Point(128, 88)
    Me.tbtCDTLimit.Name = "tbtCDTLimit"
    Me.tbtCDTLimit.Size = New System.Drawing.Size(77, 20)
    Me.tbtCDTLimit.TabIndex = 56
    Me.tbtCDTLimit.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
    Me.tbtCDTLimit.TimeOffsetValue = CType(300, Short)
    Me.tbtCDTLimit.TimeString = "18:00"
    Me.tbtCDTLimit.ValueMinutes = 1080
    '
    'tbtFDPLimit
    '
    Me.tbtFDPLimit.BackColor = System.Drawing.SystemColors.Control
    Me.tbtFDPLimit.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.AnyCharacter
    Me.tbtFDPLimit.Location = New System.Drawing.Point(128, 64)
    Me.tbtFDPLimit.Name = "tbtFDPLimit"
    Me.tbtFDPLimit.Size = New System.Drawing.Size(77, 20)
    Me.tbtFDPLimit.TabIndex = 55
    Me.tbtFDPLimit.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
    Me.tbtFDPLimit.TimeOffsetValue = CType(300, Short)
    Me.tbtFDPLimit.TimeString = "16:00"
    Me.tbtFDPLimit.ValueMinutes = 960
    '
    'tbtTimeAloftLimit
    '
    Me.tbtTimeAloftLimit.BackColor = System.Drawing.SystemColors.Control
    Me.tbtTimeAloftLimit.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.AnyCharacter
    Me.tbtTimeAloftLimit.Location = New System.Drawing.Point(128, 40)
    Me.tbtTimeAloftLimit.Name = "tbtTimeAloftLimit"
    Me.tbtTimeAloftLimit.Size = New System.Drawing.Size(77, 20)
    Me.tbtTimeAloftLimit.TabIndex = 54
    Me.tbtTimeAloftLimit.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
    Me.tbtTimeAloftLimit.TimeOffsetValue = CType(300, Short)
    Me.tbtTimeAloftLimit.TimeString = "08:00"
    Me.tbtTimeAloftLimit.ValueMinutes = 480
    '
    'Label5
    '
    Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.Location = New System.Drawing.Point(224, 16)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(72, 20)
    Me.Label5.TabIndex = 5
    Me.Label5.Text = "Time Left"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    '
    'Label4
    '
    Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.Location = New System.Drawing.Point(8, 88)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(120, 20)
    Me.Label4.TabIndex = 4
    Me.Label4.Text = "Crew Duty Time:"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label3
    '
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(8, 64)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(120, 20)
    Me.Label3.TabIndex = 3
    Me.Label3.Text = "Flight Duty Period:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(8, 40)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(120, 20)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "Time Aloft:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label6
    '
    Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.Location = New System.Drawing.Point(136, 16)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(72, 20)
    Me.Label6.TabIndex = 5
    Me.Label6.Text = "Time Limit"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    '
    'gbTime
    '
    Me.gbTime.Controls.Add(Me.txtUTC)
    Me.gbTime.Location = New System.Drawing.Point(312, 8)
    Me.gbTime.Name = "gbTime"
    Me.gbTime.Size = New System.Drawing.Size(72, 48)
    Me.gbTime.TabIndex = 3
    Me.gbTime.TabStop = False
    Me.gbTime.Text = "UTC"
    '
    'txtUTC
    '
    Me.txtUTC.Location = New System.Drawing.Point(8, 16)
    Me.txtUTC.Name = "txtUTC"
    Me.txtUTC.ReadOnly = True
    Me.txtUTC.Size = New System.Drawing.Size(56, 20)
    Me.txtUTC.TabIndex = 0
    Me.txtUTC.TabStop = False
    Me.txtUTC.Text = ""
    Me.txtUTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Button1
    '
    Me.Button1.BackColor = System.Drawing.Color.LemonChiffon
    Me.Button1.Location = New System.Drawing.Point(248, 24)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(48, 20)
    Me.Button1.TabIndex = 2
    Me.Button1.Text = "Now"
    '
    'Label1
    '
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(16, 24)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(72, 20)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Day Start:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'dtpStart
    '
    Me.dtpStart.CustomFormat = "dd MMM yyyy @ HH:mm"
    Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.dtpStart.Location = New System.Drawing.Point(96, 24)
    Me.dtpStart.Name = "dtpStart"
    Me.dtpStart.Size = New System.Drawing.Size(144, 20)
    Me.dtpStart.TabIndex = 0
    '
    'Label7
    '
    Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.Location = New System.Drawing.Point(24, 464)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(72, 20)
    Me.Label7.TabIndex = 3
    Me.Label7.Text = "Day End:"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'dtpDayEnd
    '
    Me.dtpDayEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.dtpDayEnd.CustomFormat = "dd MMM yyyy @ HH:mm"
    Me.dtpDayEnd.Enabled = False
    Me.dtpDayEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.dtpDayEnd.Location = New System.Drawing.Point(104, 464)
    Me.dtpDayEnd.Name = "dtpDayEnd"
    Me.dtpDayEnd.Size = New System.Drawing.Size(144, 20)
    Me.dtpDayEnd.TabIndex = 2
    Me.dtpDayEnd.TabStop = False
    '
    'tbtValue
    '
    Me.tbtValue.BackColor = System.Drawing.SystemColors.Control
    Me.tbtValue.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.AnyCharacter
    Me.tbtValue.Location = New System.Drawing.Point(9, 16)
    Me.tbtValue.Name = "tbtValue"
    Me.tbtValue.Size = New System.Drawing.Size(77, 20)
    Me.tbtValue.TabIndex = 57
    Me.tbtValue.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
    Me.tbtValue.TimeOffsetValue = CType(300, Short)
    Me.tbtValue.TimeString = "01:00"
    Me.tbtValue.ValueMinutes = 60
    '
    'GroupBox4
    '
    Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)), System.Windows.Forms.AnchorStyles)
    Me.GroupBox4.Controls.Add(Me.GroupBox5)
    Me.GroupBox4.Controls.Add(Me.ListView1)
    Me.GroupBox4.Location = New System.Drawing.Point(8, 232)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(400, 232)
    Me.GroupBox4.TabIndex = 58
    Me.GroupBox4.TabStop = False
    Me.GroupBox4.Text = "Enter known flight times and ground delays here"
    '
    'GroupBox5
    '
    Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.GroupBox5.BackColor = System.Drawing.Color.PowderBlue
    Me.GroupBox5.Controls.Add(Me.txtNote)
    Me.GroupBox5.Controls.Add(Me.tbtValue)
    Me.GroupBox5.Controls.Add(Me.btnRemove)
    Me.GroupBox5.Controls.Add(Me.btnClear)
    Me.GroupBox5.Controls.Add(Me.btnEdit)
    Me.GroupBox5.Controls.Add(Me.btnCancel)
    Me.GroupBox5.Controls.Add(Me.btnInsert)
    Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
    Me.GroupBox5.Location = New System.Drawing.Point(8, 24)
    Me.GroupBox5.Name = "GroupBox5"
    Me.GroupBox5.Size = New System.Drawing.Size(112, 200)
    Me.GroupBox5.TabIndex = 58
    Me.GroupBox5.TabStop = False
    Me.GroupBox5.Text = "Time Value"
    '
    'txtNote
    '
    Me.txtNote.Location = New System.Drawing.Point(8, 40)
    Me.txtNote.Name = "txtNote"
    Me.txtNote.Size = New System.Drawing.Size(96, 20)
    Me.txtNote.TabIndex = 59
    Me.txtNote.Text = ""
    '
    'btnRemove
    '
    Me.btnRemove.BackColor = System.Drawing.Color.LemonChiffon
    Me.btnRemove.Location = New System.Drawing.Point(8, 136)
    Me.btnRemove.Name = "btnRemove"
    Me.btnRemove.Size = New System.Drawing.Size(95, 24)
    Me.btnRemove.TabIndex = 58
    Me.btnRemove.Text = "Remove Value"
    Me.btnRemove.Visible = False
    '
    'btnClear
    '
    Me.btnClear.BackColor = System.Drawing.Color.Red
    Me.btnClear.Location = New System.Drawing.Point(8, 168)
    Me.btnClear.Name = "btnClear"
    Me.btnClear.Size = New System.Drawing.Size(95, 24)
    Me.btnClear.TabIndex = 58
    Me.btnClear.Text = "Clear All"
    '
    'btnEdit
    '
    Me.btnEdit.BackColor = System.Drawing.Color.LemonChiffon
    Me.btnEdit.Location = New System.Drawing.Point(8, 72)
    Me.btnEdit.Name = "btnEdit"
    Me.btnEdit.Size = New System.Drawing.Size(95, 24)
    Me.btnEdit.TabIndex = 58
    Me.btnEdit.Text = "Edit Selected"
    Me.btnEdit.Visible = False
    '
    'btnCancel
    '
    Me.btnCancel.BackColor = System.Drawing.Color.LemonChiffon
    Me.btnCancel.Location = New System.Drawing.Point(32, 104)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(95, 24)
    Me.btnCancel.TabIndex = 58
    Me.btnCancel.Text = "Cancel Edit"
    Me.btnCancel.Visible = False
    '
    'btnInsert
    '
    Me.btnInsert.BackColor = System.Drawing.Color.Red
    Me.btnInsert.Location = New System.Drawing.Point(8, 104)
    Me.btnInsert.Name = "btnInsert"
    Me.btnInsert.Size = New System.Drawing.Size(95, 24)
    Me.btnInsert.TabIndex = 58
    Me.btnInsert.Text = "Insert Value"
    '
    'Timer1
    '
    Me.Timer1.Interval = 1000
    '
    'frmCrewDuty
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(416, 494)
    Me.Controls.Add(Me.GroupBox4)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.dtpDayEnd)
    Me.Controls.Add(Me.GroupBox1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.MinimumSize = New System.Drawing.Size(424, 528)
    Me.Name = "frmCrewDuty"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Crew Duty Calculator"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox3.ResumeLayout(False)
    Me.gbTime.ResumeLayout(False)
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox5.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
#End Region
End Class
