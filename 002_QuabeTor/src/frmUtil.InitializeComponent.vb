Partial Public Class frmUtil
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUtil))
        Dim iPassengers As New Resco.Controls.ItemTextBox
        Dim iCargo As New Resco.Controls.ItemTextBox
        Dim iPaxSIC As New Resco.Controls.ItemTextBox
        Dim iCargoSIC As New Resco.Controls.ItemTextBox
        Dim iPaxO As New Resco.Controls.ItemTextBox
        Dim iCargoO As New Resco.Controls.ItemTextBox
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.tbDelete = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.clbDelete = New System.Windows.Forms.CheckedListBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnFind = New System.Windows.Forms.Button
        Me.rbAcft = New System.Windows.Forms.RadioButton
        Me.rbAirports = New System.Windows.Forms.RadioButton
        Me.rbEvents = New System.Windows.Forms.RadioButton
        Me.tbAcft = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblID = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbAcft = New System.Windows.Forms.ListBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtLongName = New System.Windows.Forms.TextBox
        Me.txtShortName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMaker = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkHeavy = New System.Windows.Forms.CheckBox
        Me.chkMulti = New System.Windows.Forms.CheckBox
        Me.chkTurbine = New System.Windows.Forms.CheckBox
        Me.chkHP = New System.Windows.Forms.CheckBox
        Me.chkTP = New System.Windows.Forms.CheckBox
        Me.chkRetract = New System.Windows.Forms.CheckBox
        Me.chkMil = New System.Windows.Forms.CheckBox
        Me.chkFighter = New System.Windows.Forms.CheckBox
        Me.cboSeat = New System.Windows.Forms.ComboBox
        Me.btnAddAcft = New System.Windows.Forms.Button
        Me.chkRotor = New System.Windows.Forms.CheckBox
        Me.tbAirport = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.dtpICAOLast = New System.Windows.Forms.DateTimePicker
        Me.txtLatLong = New System.Windows.Forms.TextBox
        Me.txtICAOName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtAirportName = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbICAO = New System.Windows.Forms.ListBox
        Me.btnAddICAO = New System.Windows.Forms.Button
        Me.tbInitialTimes = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.tbtSubNight = New TextBoxTime.TextBoxTime
        Me.tbtSubIFR = New TextBoxTime.TextBoxTime
        Me.tbtSubXCountry = New TextBoxTime.TextBoxTime
        Me.tbtSubSolo = New TextBoxTime.TextBoxTime
        Me.tbtSubDualR = New TextBoxTime.TextBoxTime
        Me.tbtSubSimIFR = New TextBoxTime.TextBoxTime
        Me.tbtSubFormation = New TextBoxTime.TextBoxTime
        Me.tbtSubSimulator = New TextBoxTime.TextBoxTime
        Me.tbtSubCust01 = New TextBoxTime.TextBoxTime
        Me.tbtSubCust02 = New TextBoxTime.TextBoxTime
        Me.tbtSubPrimary = New TextBoxTime.TextBoxTime
        Me.tbtSubSecondary = New TextBoxTime.TextBoxTime
        Me.tbtSubInstructor = New TextBoxTime.TextBoxTime
        Me.tbtSubEvaluator = New TextBoxTime.TextBoxTime
        Me.tbtSubOther = New TextBoxTime.TextBoxTime
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.tbtGrandTotal = New TextBoxTime.TextBoxTime
        Me.Label12 = New System.Windows.Forms.Label
        Me.gbPIC = New System.Windows.Forms.GroupBox
        Me.pnlPIC = New System.Windows.Forms.Panel
        Me.cb15 = New System.Windows.Forms.CheckBox
        Me.cb14 = New System.Windows.Forms.CheckBox
        Me.cb13 = New System.Windows.Forms.CheckBox
        Me.cb12 = New System.Windows.Forms.CheckBox
        Me.cb11 = New System.Windows.Forms.CheckBox
        Me.cb10 = New System.Windows.Forms.CheckBox
        Me.cb9 = New System.Windows.Forms.CheckBox
        Me.cb8 = New System.Windows.Forms.CheckBox
        Me.cb7 = New System.Windows.Forms.CheckBox
        Me.cb6 = New System.Windows.Forms.CheckBox
        Me.cb5 = New System.Windows.Forms.CheckBox
        Me.cb4 = New System.Windows.Forms.CheckBox
        Me.cb3 = New System.Windows.Forms.CheckBox
        Me.cb2 = New System.Windows.Forms.CheckBox
        Me.cb1 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.tbtPICNight = New TextBoxTime.TextBoxTime
        Me.tbtPICIFR = New TextBoxTime.TextBoxTime
        Me.tbtPICXCountry = New TextBoxTime.TextBoxTime
        Me.tbtPICSolo = New TextBoxTime.TextBoxTime
        Me.tbtPICDualR = New TextBoxTime.TextBoxTime
        Me.tbtPICSimIFR = New TextBoxTime.TextBoxTime
        Me.tbtPICFormation = New TextBoxTime.TextBoxTime
        Me.tbtPICSimulator = New TextBoxTime.TextBoxTime
        Me.tbtPICCust01 = New TextBoxTime.TextBoxTime
        Me.tbtPICCust02 = New TextBoxTime.TextBoxTime
        Me.tbtPICPrimary = New TextBoxTime.TextBoxTime
        Me.tbtPICSecondary = New TextBoxTime.TextBoxTime
        Me.tbtPICInstructor = New TextBoxTime.TextBoxTime
        Me.tbtPICEvaluator = New TextBoxTime.TextBoxTime
        Me.tbtPICOther = New TextBoxTime.TextBoxTime
        Me.dvPIC = New Resco.Controls.DetailView
        Me.gbSIC = New System.Windows.Forms.GroupBox
        Me.dtvSIC = New Resco.Controls.DetailView
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.tbtSICNight = New TextBoxTime.TextBoxTime
        Me.tbtSICIFR = New TextBoxTime.TextBoxTime
        Me.tbtSICXCountry = New TextBoxTime.TextBoxTime
        Me.tbtSICSolo = New TextBoxTime.TextBoxTime
        Me.tbtSICDualR = New TextBoxTime.TextBoxTime
        Me.tbtSICSimIFR = New TextBoxTime.TextBoxTime
        Me.tbtSICFormation = New TextBoxTime.TextBoxTime
        Me.tbtSICSimulator = New TextBoxTime.TextBoxTime
        Me.tbtSICCust01 = New TextBoxTime.TextBoxTime
        Me.tbtSICCust02 = New TextBoxTime.TextBoxTime
        Me.tbtSICPrimary = New TextBoxTime.TextBoxTime
        Me.tbtSICSecondary = New TextBoxTime.TextBoxTime
        Me.tbtSICInstructor = New TextBoxTime.TextBoxTime
        Me.tbtSICEvaluator = New TextBoxTime.TextBoxTime
        Me.tbtSICOther = New TextBoxTime.TextBoxTime
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.cbSIC15 = New System.Windows.Forms.CheckBox
        Me.cbSIC14 = New System.Windows.Forms.CheckBox
        Me.cbSIC13 = New System.Windows.Forms.CheckBox
        Me.cbSIC12 = New System.Windows.Forms.CheckBox
        Me.cbSIC11 = New System.Windows.Forms.CheckBox
        Me.cbSIC10 = New System.Windows.Forms.CheckBox
        Me.cbSIC9 = New System.Windows.Forms.CheckBox
        Me.cbSIC8 = New System.Windows.Forms.CheckBox
        Me.cbSIC7 = New System.Windows.Forms.CheckBox
        Me.cbSIC6 = New System.Windows.Forms.CheckBox
        Me.cbSIC5 = New System.Windows.Forms.CheckBox
        Me.cbSIC4 = New System.Windows.Forms.CheckBox
        Me.cbSIC3 = New System.Windows.Forms.CheckBox
        Me.cbSIC2 = New System.Windows.Forms.CheckBox
        Me.cbSIC1 = New System.Windows.Forms.CheckBox
        Me.gbOther = New System.Windows.Forms.GroupBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.cbO15 = New System.Windows.Forms.CheckBox
        Me.cbO14 = New System.Windows.Forms.CheckBox
        Me.cbO13 = New System.Windows.Forms.CheckBox
        Me.cbO12 = New System.Windows.Forms.CheckBox
        Me.cbO11 = New System.Windows.Forms.CheckBox
        Me.cbO10 = New System.Windows.Forms.CheckBox
        Me.cbO9 = New System.Windows.Forms.CheckBox
        Me.cbO8 = New System.Windows.Forms.CheckBox
        Me.cbO7 = New System.Windows.Forms.CheckBox
        Me.cbO6 = New System.Windows.Forms.CheckBox
        Me.cbO5 = New System.Windows.Forms.CheckBox
        Me.cbO4 = New System.Windows.Forms.CheckBox
        Me.cbO3 = New System.Windows.Forms.CheckBox
        Me.cbO2 = New System.Windows.Forms.CheckBox
        Me.cbO1 = New System.Windows.Forms.CheckBox
        Me.dtvOther = New Resco.Controls.DetailView
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.tbtONight = New TextBoxTime.TextBoxTime
        Me.tbtOIFR = New TextBoxTime.TextBoxTime
        Me.tbtOXCountry = New TextBoxTime.TextBoxTime
        Me.tbtOSolo = New TextBoxTime.TextBoxTime
        Me.tbtODualR = New TextBoxTime.TextBoxTime
        Me.tbtOSimIFR = New TextBoxTime.TextBoxTime
        Me.tbtOFormation = New TextBoxTime.TextBoxTime
        Me.tbtOSimulator = New TextBoxTime.TextBoxTime
        Me.tbtOCust01 = New TextBoxTime.TextBoxTime
        Me.tbtOCust02 = New TextBoxTime.TextBoxTime
        Me.tbtOPrimary = New TextBoxTime.TextBoxTime
        Me.tbtOSecondary = New TextBoxTime.TextBoxTime
        Me.tbtOInstructor = New TextBoxTime.TextBoxTime
        Me.tbtOEvaluator = New TextBoxTime.TextBoxTime
        Me.tbtOOther = New TextBoxTime.TextBoxTime
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.pnlPICTotals = New System.Windows.Forms.Panel
        Me.tbtPICTotal = New TextBoxTime.TextBoxTime
        Me.pnlSICTotals = New System.Windows.Forms.Panel
        Me.tbtSICTotal = New TextBoxTime.TextBoxTime
        Me.pnlOtherTotals = New System.Windows.Forms.Panel
        Me.tbtOTotal = New TextBoxTime.TextBoxTime
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ep1 = New System.Windows.Forms.ErrorProvider
        Me.tbMain.SuspendLayout()
        Me.tbDelete.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tbAcft.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tbAirport.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tbInitialTimes.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.gbPIC.SuspendLayout()
        Me.pnlPIC.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.gbSIC.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.gbOther.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.pnlPICTotals.SuspendLayout()
        Me.pnlSICTotals.SuspendLayout()
        Me.pnlOtherTotals.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Controls.Add(Me.tbDelete)
        Me.tbMain.Controls.Add(Me.tbAirport)
        Me.tbMain.Controls.Add(Me.tbAcft)
        Me.tbMain.Controls.Add(Me.tbInitialTimes)
        Me.tbMain.Location = New System.Drawing.Point(-8, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(712, 512)
        Me.tbMain.TabIndex = 0
        '
        'tbDelete
        '
        Me.tbDelete.Controls.Add(Me.GroupBox8)
        Me.tbDelete.Controls.Add(Me.Button2)
        Me.tbDelete.Controls.Add(Me.Button1)
        Me.tbDelete.Controls.Add(Me.clbDelete)
        Me.tbDelete.Controls.Add(Me.btnDelete)
        Me.tbDelete.Controls.Add(Me.GroupBox1)
        Me.tbDelete.Location = New System.Drawing.Point(4, 22)
        Me.tbDelete.Name = "tbDelete"
        Me.tbDelete.Size = New System.Drawing.Size(704, 486)
        Me.tbDelete.TabIndex = 0
        Me.tbDelete.Text = "Delete Unused"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.MistyRose
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Location = New System.Drawing.Point(376, 40)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(152, 64)
        Me.GroupBox8.TabIndex = 21
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Note"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 40)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Use this tool to delete unwanted data from QuabeTors' database."
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(136, 112)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "UnSelect All"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 112)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Select All"
        '
        'clbDelete
        '
        Me.clbDelete.CheckOnClick = True
        Me.clbDelete.ColumnWidth = 150
        Me.clbDelete.Location = New System.Drawing.Point(16, 144)
        Me.clbDelete.MultiColumn = True
        Me.clbDelete.Name = "clbDelete"
        Me.clbDelete.Size = New System.Drawing.Size(672, 274)
        Me.clbDelete.TabIndex = 5
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Red
        Me.btnDelete.Location = New System.Drawing.Point(272, 56)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "Delete"
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Delete Selected Items")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnFind)
        Me.GroupBox1.Controls.Add(Me.rbAcft)
        Me.GroupBox1.Controls.Add(Me.rbAirports)
        Me.GroupBox1.Controls.Add(Me.rbEvents)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 96)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Find Unused "
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFind.Location = New System.Drawing.Point(112, 40)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(80, 23)
        Me.btnFind.TabIndex = 1
        Me.btnFind.Text = "Find"
        Me.ToolTip1.SetToolTip(Me.btnFind, "Find Unused Items")
        '
        'rbAcft
        '
        Me.rbAcft.Location = New System.Drawing.Point(16, 16)
        Me.rbAcft.Name = "rbAcft"
        Me.rbAcft.TabIndex = 0
        Me.rbAcft.Text = "Aircraft"
        Me.ToolTip1.SetToolTip(Me.rbAcft, "Delete unwanted aircraft from the database")
        '
        'rbAirports
        '
        Me.rbAirports.Location = New System.Drawing.Point(16, 40)
        Me.rbAirports.Name = "rbAirports"
        Me.rbAirports.TabIndex = 0
        Me.rbAirports.Text = "Airports"
        Me.ToolTip1.SetToolTip(Me.rbAirports, "Delete unwanted airports from the database")
        '
        'rbEvents
        '
        Me.rbEvents.Location = New System.Drawing.Point(16, 64)
        Me.rbEvents.Name = "rbEvents"
        Me.rbEvents.TabIndex = 0
        Me.rbEvents.Text = "Events"
        Me.ToolTip1.SetToolTip(Me.rbEvents, "Delete unwanted flight events from the database")
        '
        'tbAcft
        '
        Me.tbAcft.Controls.Add(Me.GroupBox7)
        Me.tbAcft.Controls.Add(Me.Label14)
        Me.tbAcft.Controls.Add(Me.lblID)
        Me.tbAcft.Controls.Add(Me.Label5)
        Me.tbAcft.Controls.Add(Me.lbAcft)
        Me.tbAcft.Controls.Add(Me.Panel2)
        Me.tbAcft.Controls.Add(Me.Panel1)
        Me.tbAcft.Controls.Add(Me.cboSeat)
        Me.tbAcft.Controls.Add(Me.btnAddAcft)
        Me.tbAcft.Controls.Add(Me.chkRotor)
        Me.tbAcft.Location = New System.Drawing.Point(4, 22)
        Me.tbAcft.Name = "tbAcft"
        Me.tbAcft.Size = New System.Drawing.Size(704, 486)
        Me.tbAcft.TabIndex = 1
        Me.tbAcft.Text = "Manage Aircraft"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.MistyRose
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Location = New System.Drawing.Point(336, 328)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(184, 88)
        Me.GroupBox7.TabIndex = 20
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Note"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 56)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "You can add Aircraft ""on-the-fly"" by simply adding a new name to the drop-down li" & _
            "st when adding a new record"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(560, 312)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 104)
        Me.Label14.TabIndex = 14
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(576, 344)
        Me.lblID.Name = "lblID"
        Me.lblID.TabIndex = 13
        Me.lblID.Text = "-1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(176, 24)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Choose Aircraft"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAcft
        '
        Me.lbAcft.Location = New System.Drawing.Point(16, 40)
        Me.lbAcft.Name = "lbAcft"
        Me.lbAcft.Size = New System.Drawing.Size(176, 394)
        Me.lbAcft.TabIndex = 11
        Me.lbAcft.Tag = "listbox"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtLongName)
        Me.Panel2.Controls.Add(Me.txtShortName)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtMaker)
        Me.Panel2.Location = New System.Drawing.Point(232, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(272, 104)
        Me.Panel2.TabIndex = 6
        '
        'txtLongName
        '
        Me.txtLongName.Location = New System.Drawing.Point(8, 72)
        Me.txtLongName.Name = "txtLongName"
        Me.txtLongName.Size = New System.Drawing.Size(256, 20)
        Me.txtLongName.TabIndex = 2
        Me.txtLongName.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtLongName, "Enter the aircraft's nickname here")
        '
        'txtShortName
        '
        Me.txtShortName.Location = New System.Drawing.Point(8, 24)
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.TabIndex = 0
        Me.txtShortName.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtShortName, "This name will appear in the combo box drop-down lists.")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(128, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Aircraft Manufacturer"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Short Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(248, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Aircraft Long Name"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMaker
        '
        Me.txtMaker.Location = New System.Drawing.Point(128, 24)
        Me.txtMaker.Name = "txtMaker"
        Me.txtMaker.Size = New System.Drawing.Size(136, 20)
        Me.txtMaker.TabIndex = 1
        Me.txtMaker.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtMaker, "The aircraft maker")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkHeavy)
        Me.Panel1.Controls.Add(Me.chkMulti)
        Me.Panel1.Controls.Add(Me.chkTurbine)
        Me.Panel1.Controls.Add(Me.chkHP)
        Me.Panel1.Controls.Add(Me.chkTP)
        Me.Panel1.Controls.Add(Me.chkRetract)
        Me.Panel1.Controls.Add(Me.chkMil)
        Me.Panel1.Controls.Add(Me.chkFighter)
        Me.Panel1.Location = New System.Drawing.Point(232, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(272, 112)
        Me.Panel1.TabIndex = 7
        '
        'chkHeavy
        '
        Me.chkHeavy.Location = New System.Drawing.Point(8, 8)
        Me.chkHeavy.Name = "chkHeavy"
        Me.chkHeavy.TabIndex = 3
        Me.chkHeavy.Text = "Heavy"
        '
        'chkMulti
        '
        Me.chkMulti.Location = New System.Drawing.Point(8, 32)
        Me.chkMulti.Name = "chkMulti"
        Me.chkMulti.TabIndex = 4
        Me.chkMulti.Text = "Multi-Engine"
        '
        'chkTurbine
        '
        Me.chkTurbine.Location = New System.Drawing.Point(8, 56)
        Me.chkTurbine.Name = "chkTurbine"
        Me.chkTurbine.TabIndex = 5
        Me.chkTurbine.Text = "Turbine"
        '
        'chkHP
        '
        Me.chkHP.Location = New System.Drawing.Point(8, 80)
        Me.chkHP.Name = "chkHP"
        Me.chkHP.Size = New System.Drawing.Size(120, 24)
        Me.chkHP.TabIndex = 6
        Me.chkHP.Text = "High Performance"
        '
        'chkTP
        '
        Me.chkTP.Location = New System.Drawing.Point(144, 8)
        Me.chkTP.Name = "chkTP"
        Me.chkTP.TabIndex = 7
        Me.chkTP.Text = "Turboprop"
        '
        'chkRetract
        '
        Me.chkRetract.Location = New System.Drawing.Point(144, 32)
        Me.chkRetract.Name = "chkRetract"
        Me.chkRetract.TabIndex = 8
        Me.chkRetract.Text = "Retractable"
        '
        'chkMil
        '
        Me.chkMil.Location = New System.Drawing.Point(144, 56)
        Me.chkMil.Name = "chkMil"
        Me.chkMil.TabIndex = 9
        Me.chkMil.Text = "Military"
        '
        'chkFighter
        '
        Me.chkFighter.Location = New System.Drawing.Point(144, 80)
        Me.chkFighter.Name = "chkFighter"
        Me.chkFighter.TabIndex = 10
        Me.chkFighter.Text = "Fighter/Trainer"
        '
        'cboSeat
        '
        Me.cboSeat.Items.AddRange(New Object() {"Single", "Left/Right", "Front/Back"})
        Me.cboSeat.Location = New System.Drawing.Point(376, 272)
        Me.cboSeat.Name = "cboSeat"
        Me.cboSeat.Size = New System.Drawing.Size(128, 21)
        Me.cboSeat.TabIndex = 8
        Me.cboSeat.Text = "ComboBox1"
        '
        'btnAddAcft
        '
        Me.btnAddAcft.BackColor = System.Drawing.Color.SkyBlue
        Me.btnAddAcft.Location = New System.Drawing.Point(224, 344)
        Me.btnAddAcft.Name = "btnAddAcft"
        Me.btnAddAcft.Size = New System.Drawing.Size(104, 23)
        Me.btnAddAcft.TabIndex = 10
        Me.btnAddAcft.Text = "Add New Aircraft"
        '
        'chkRotor
        '
        Me.chkRotor.Enabled = False
        Me.chkRotor.Location = New System.Drawing.Point(240, 272)
        Me.chkRotor.Name = "chkRotor"
        Me.chkRotor.Size = New System.Drawing.Size(160, 24)
        Me.chkRotor.TabIndex = 9
        Me.chkRotor.Text = "Rotorcraft(coming soon)"
        '
        'tbAirport
        '
        Me.tbAirport.Controls.Add(Me.GroupBox6)
        Me.tbAirport.Controls.Add(Me.Panel3)
        Me.tbAirport.Controls.Add(Me.Label6)
        Me.tbAirport.Controls.Add(Me.lbICAO)
        Me.tbAirport.Controls.Add(Me.btnAddICAO)
        Me.tbAirport.Location = New System.Drawing.Point(4, 22)
        Me.tbAirport.Name = "tbAirport"
        Me.tbAirport.Size = New System.Drawing.Size(704, 486)
        Me.tbAirport.TabIndex = 2
        Me.tbAirport.Text = "Manage Airports"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.MistyRose
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Location = New System.Drawing.Point(472, 264)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(184, 88)
        Me.GroupBox6.TabIndex = 21
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Note"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(168, 56)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "You can add Airports ""on-the-fly"" by simply adding a new name to the drop-down li" & _
            "st when adding a new record"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dtpICAOLast)
        Me.Panel3.Controls.Add(Me.txtLatLong)
        Me.Panel3.Controls.Add(Me.txtICAOName)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.txtAirportName)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Location = New System.Drawing.Point(416, 32)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(272, 160)
        Me.Panel3.TabIndex = 15
        '
        'dtpICAOLast
        '
        Me.dtpICAOLast.CustomFormat = "dd MMM yyyy"
        Me.dtpICAOLast.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpICAOLast.Location = New System.Drawing.Point(72, 128)
        Me.dtpICAOLast.Name = "dtpICAOLast"
        Me.dtpICAOLast.Size = New System.Drawing.Size(112, 20)
        Me.dtpICAOLast.TabIndex = 5
        Me.dtpICAOLast.Visible = False
        '
        'txtLatLong
        '
        Me.txtLatLong.Location = New System.Drawing.Point(8, 72)
        Me.txtLatLong.Name = "txtLatLong"
        Me.txtLatLong.Size = New System.Drawing.Size(256, 20)
        Me.txtLatLong.TabIndex = 2
        Me.txtLatLong.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtLatLong, "Enter the aircraft's nickname here")
        Me.txtLatLong.Visible = False
        '
        'txtICAOName
        '
        Me.txtICAOName.Location = New System.Drawing.Point(8, 24)
        Me.txtICAOName.Name = "txtICAOName"
        Me.txtICAOName.Size = New System.Drawing.Size(72, 20)
        Me.txtICAOName.TabIndex = 0
        Me.txtICAOName.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtICAOName, "This name will appear in the combo box drop-down lists.")
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(128, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Airport Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "ICAO Identifier"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(248, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Location"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAirportName
        '
        Me.txtAirportName.Location = New System.Drawing.Point(128, 24)
        Me.txtAirportName.Name = "txtAirportName"
        Me.txtAirportName.Size = New System.Drawing.Size(136, 20)
        Me.txtAirportName.TabIndex = 1
        Me.txtAirportName.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtAirportName, "The aircraft maker")
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(248, 16)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Date Last "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10.Visible = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(392, 24)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Choose Airport"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbICAO
        '
        Me.lbICAO.ColumnWidth = 80
        Me.lbICAO.Location = New System.Drawing.Point(16, 32)
        Me.lbICAO.MultiColumn = True
        Me.lbICAO.Name = "lbICAO"
        Me.lbICAO.Size = New System.Drawing.Size(392, 407)
        Me.lbICAO.TabIndex = 13
        Me.lbICAO.Tag = "listbox"
        '
        'btnAddICAO
        '
        Me.btnAddICAO.BackColor = System.Drawing.Color.SkyBlue
        Me.btnAddICAO.Location = New System.Drawing.Point(512, 232)
        Me.btnAddICAO.Name = "btnAddICAO"
        Me.btnAddICAO.Size = New System.Drawing.Size(112, 23)
        Me.btnAddICAO.TabIndex = 11
        Me.btnAddICAO.Text = "Add New Airport"
        '
        'tbInitialTimes
        '
        Me.tbInitialTimes.Controls.Add(Me.GroupBox3)
        Me.tbInitialTimes.Controls.Add(Me.GroupBox2)
        Me.tbInitialTimes.Controls.Add(Me.Panel5)
        Me.tbInitialTimes.Controls.Add(Me.GroupBox4)
        Me.tbInitialTimes.Controls.Add(Me.gbPIC)
        Me.tbInitialTimes.Controls.Add(Me.gbSIC)
        Me.tbInitialTimes.Controls.Add(Me.gbOther)
        Me.tbInitialTimes.Controls.Add(Me.GroupBox5)
        Me.tbInitialTimes.Location = New System.Drawing.Point(4, 22)
        Me.tbInitialTimes.Name = "tbInitialTimes"
        Me.tbInitialTimes.Size = New System.Drawing.Size(704, 486)
        Me.tbInitialTimes.TabIndex = 3
        Me.tbInitialTimes.Text = "Set Initial Times"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.MistyRose
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Location = New System.Drawing.Point(496, 352)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 88)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Note"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.Location = New System.Drawing.Point(8, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(184, 40)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Total Time = Sum of all checked subcategories"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.Location = New System.Drawing.Point(8, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(184, 24)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "SubTotal Time = PIC + SIC + Other"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox2.Controls.Add(Me.Panel11)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(568, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(96, 344)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sub Totals"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.tbtSubNight)
        Me.Panel11.Controls.Add(Me.tbtSubIFR)
        Me.Panel11.Controls.Add(Me.tbtSubXCountry)
        Me.Panel11.Controls.Add(Me.tbtSubSolo)
        Me.Panel11.Controls.Add(Me.tbtSubDualR)
        Me.Panel11.Controls.Add(Me.tbtSubSimIFR)
        Me.Panel11.Controls.Add(Me.tbtSubFormation)
        Me.Panel11.Controls.Add(Me.tbtSubSimulator)
        Me.Panel11.Controls.Add(Me.tbtSubCust01)
        Me.Panel11.Controls.Add(Me.tbtSubCust02)
        Me.Panel11.Controls.Add(Me.tbtSubPrimary)
        Me.Panel11.Controls.Add(Me.tbtSubSecondary)
        Me.Panel11.Controls.Add(Me.tbtSubInstructor)
        Me.Panel11.Controls.Add(Me.tbtSubEvaluator)
        Me.Panel11.Controls.Add(Me.tbtSubOther)
        Me.Panel11.Location = New System.Drawing.Point(4, 16)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(88, 304)
        Me.Panel11.TabIndex = 17
        '
        'tbtSubNight
        '
        Me.tbtSubNight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubNight.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubNight.Location = New System.Drawing.Point(0, 0)
        Me.tbtSubNight.Name = "tbtSubNight"
        Me.tbtSubNight.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubNight.TabIndex = 0
        Me.tbtSubNight.TabStop = False
        Me.tbtSubNight.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubNight.TimeString = "0.0"
        Me.tbtSubNight.ValueMinutes = 0
        '
        'tbtSubIFR
        '
        Me.tbtSubIFR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubIFR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubIFR.Location = New System.Drawing.Point(0, 16)
        Me.tbtSubIFR.Name = "tbtSubIFR"
        Me.tbtSubIFR.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubIFR.TabIndex = 0
        Me.tbtSubIFR.TabStop = False
        Me.tbtSubIFR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubIFR.TimeString = "0.0"
        Me.tbtSubIFR.ValueMinutes = 0
        '
        'tbtSubXCountry
        '
        Me.tbtSubXCountry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubXCountry.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubXCountry.Location = New System.Drawing.Point(0, 32)
        Me.tbtSubXCountry.Name = "tbtSubXCountry"
        Me.tbtSubXCountry.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubXCountry.TabIndex = 0
        Me.tbtSubXCountry.TabStop = False
        Me.tbtSubXCountry.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubXCountry.TimeString = "0.0"
        Me.tbtSubXCountry.ValueMinutes = 0
        '
        'tbtSubSolo
        '
        Me.tbtSubSolo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubSolo.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubSolo.Location = New System.Drawing.Point(0, 48)
        Me.tbtSubSolo.Name = "tbtSubSolo"
        Me.tbtSubSolo.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubSolo.TabIndex = 0
        Me.tbtSubSolo.TabStop = False
        Me.tbtSubSolo.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubSolo.TimeString = "0.0"
        Me.tbtSubSolo.ValueMinutes = 0
        '
        'tbtSubDualR
        '
        Me.tbtSubDualR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubDualR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubDualR.Location = New System.Drawing.Point(0, 64)
        Me.tbtSubDualR.Name = "tbtSubDualR"
        Me.tbtSubDualR.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubDualR.TabIndex = 0
        Me.tbtSubDualR.TabStop = False
        Me.tbtSubDualR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubDualR.TimeString = "0.0"
        Me.tbtSubDualR.ValueMinutes = 0
        '
        'tbtSubSimIFR
        '
        Me.tbtSubSimIFR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubSimIFR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubSimIFR.Location = New System.Drawing.Point(0, 80)
        Me.tbtSubSimIFR.Name = "tbtSubSimIFR"
        Me.tbtSubSimIFR.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubSimIFR.TabIndex = 0
        Me.tbtSubSimIFR.TabStop = False
        Me.tbtSubSimIFR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubSimIFR.TimeString = "0.0"
        Me.tbtSubSimIFR.ValueMinutes = 0
        '
        'tbtSubFormation
        '
        Me.tbtSubFormation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubFormation.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubFormation.Location = New System.Drawing.Point(0, 96)
        Me.tbtSubFormation.Name = "tbtSubFormation"
        Me.tbtSubFormation.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubFormation.TabIndex = 0
        Me.tbtSubFormation.TabStop = False
        Me.tbtSubFormation.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubFormation.TimeString = "0.0"
        Me.tbtSubFormation.ValueMinutes = 0
        '
        'tbtSubSimulator
        '
        Me.tbtSubSimulator.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubSimulator.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubSimulator.Location = New System.Drawing.Point(0, 112)
        Me.tbtSubSimulator.Name = "tbtSubSimulator"
        Me.tbtSubSimulator.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubSimulator.TabIndex = 0
        Me.tbtSubSimulator.TabStop = False
        Me.tbtSubSimulator.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubSimulator.TimeString = "0.0"
        Me.tbtSubSimulator.ValueMinutes = 0
        '
        'tbtSubCust01
        '
        Me.tbtSubCust01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubCust01.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubCust01.Location = New System.Drawing.Point(0, 128)
        Me.tbtSubCust01.Name = "tbtSubCust01"
        Me.tbtSubCust01.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubCust01.TabIndex = 0
        Me.tbtSubCust01.TabStop = False
        Me.tbtSubCust01.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubCust01.TimeString = "0.0"
        Me.tbtSubCust01.ValueMinutes = 0
        '
        'tbtSubCust02
        '
        Me.tbtSubCust02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubCust02.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubCust02.Location = New System.Drawing.Point(0, 144)
        Me.tbtSubCust02.Name = "tbtSubCust02"
        Me.tbtSubCust02.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubCust02.TabIndex = 0
        Me.tbtSubCust02.TabStop = False
        Me.tbtSubCust02.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubCust02.TimeString = "0.0"
        Me.tbtSubCust02.ValueMinutes = 0
        '
        'tbtSubPrimary
        '
        Me.tbtSubPrimary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubPrimary.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubPrimary.Location = New System.Drawing.Point(0, 184)
        Me.tbtSubPrimary.Name = "tbtSubPrimary"
        Me.tbtSubPrimary.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubPrimary.TabIndex = 0
        Me.tbtSubPrimary.TabStop = False
        Me.tbtSubPrimary.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubPrimary.TimeString = "0.0"
        Me.tbtSubPrimary.ValueMinutes = 0
        '
        'tbtSubSecondary
        '
        Me.tbtSubSecondary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubSecondary.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubSecondary.Location = New System.Drawing.Point(0, 200)
        Me.tbtSubSecondary.Name = "tbtSubSecondary"
        Me.tbtSubSecondary.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubSecondary.TabIndex = 0
        Me.tbtSubSecondary.TabStop = False
        Me.tbtSubSecondary.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubSecondary.TimeString = "0.0"
        Me.tbtSubSecondary.ValueMinutes = 0
        '
        'tbtSubInstructor
        '
        Me.tbtSubInstructor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubInstructor.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubInstructor.Location = New System.Drawing.Point(0, 216)
        Me.tbtSubInstructor.Name = "tbtSubInstructor"
        Me.tbtSubInstructor.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubInstructor.TabIndex = 0
        Me.tbtSubInstructor.TabStop = False
        Me.tbtSubInstructor.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubInstructor.TimeString = "0.0"
        Me.tbtSubInstructor.ValueMinutes = 0
        '
        'tbtSubEvaluator
        '
        Me.tbtSubEvaluator.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubEvaluator.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubEvaluator.Location = New System.Drawing.Point(0, 232)
        Me.tbtSubEvaluator.Name = "tbtSubEvaluator"
        Me.tbtSubEvaluator.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubEvaluator.TabIndex = 0
        Me.tbtSubEvaluator.TabStop = False
        Me.tbtSubEvaluator.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubEvaluator.TimeString = "0.0"
        Me.tbtSubEvaluator.ValueMinutes = 0
        '
        'tbtSubOther
        '
        Me.tbtSubOther.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbtSubOther.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSubOther.Location = New System.Drawing.Point(0, 248)
        Me.tbtSubOther.Name = "tbtSubOther"
        Me.tbtSubOther.Size = New System.Drawing.Size(88, 16)
        Me.tbtSubOther.TabIndex = 0
        Me.tbtSubOther.TabStop = False
        Me.tbtSubOther.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSubOther.TimeString = "0.0"
        Me.tbtSubOther.ValueMinutes = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label63)
        Me.Panel5.Controls.Add(Me.Label62)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.Label28)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Controls.Add(Me.Label30)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Location = New System.Drawing.Point(8, 16)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(80, 328)
        Me.Panel5.TabIndex = 16
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(0, 296)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(72, 16)
        Me.Label63.TabIndex = 33
        Me.Label63.Text = "Cargo:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(8, 280)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(72, 16)
        Me.Label62.TabIndex = 32
        Me.Label62.Text = "Passengers:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 16)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "Night:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(0, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 16)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "IFR:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(0, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 16)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "X-Country:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(0, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 16)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Solo:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(0, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Dual Rec'vd:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(0, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 16)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "Sim IFR:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(0, 96)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 28
        Me.Label23.Text = "Formation:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(0, 112)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "Simulator:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Location = New System.Drawing.Point(0, 128)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 16)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Custom 1:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(0, 144)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 16)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "Custom 2:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(0, 184)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 16)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "Primary:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(0, 200)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(72, 16)
        Me.Label29.TabIndex = 22
        Me.Label29.Text = "Secondary"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(0, 216)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 16)
        Me.Label30.TabIndex = 23
        Me.Label30.Text = "Instructor:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(0, 232)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(72, 16)
        Me.Label31.TabIndex = 20
        Me.Label31.Text = "Evaluator:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(0, 248)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 16)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "Other:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.cboType)
        Me.GroupBox4.Controls.Add(Me.tbtGrandTotal)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 400)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(480, 44)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Initial Aircraft Grand Total"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 21)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Aircraft:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboType
        '
        Me.cboType.Location = New System.Drawing.Point(72, 16)
        Me.cboType.MaxDropDownItems = 15
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(96, 21)
        Me.cboType.TabIndex = 0
        Me.cboType.TabStop = False
        '
        'tbtGrandTotal
        '
        Me.tbtGrandTotal.BackColor = System.Drawing.SystemColors.Control
        Me.tbtGrandTotal.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtGrandTotal.Location = New System.Drawing.Point(310, 16)
        Me.tbtGrandTotal.Name = "tbtGrandTotal"
        Me.tbtGrandTotal.Size = New System.Drawing.Size(160, 20)
        Me.tbtGrandTotal.TabIndex = 0
        Me.tbtGrandTotal.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtGrandTotal.TimeString = "0.0"
        Me.tbtGrandTotal.ValueMinutes = 0
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(184, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 21)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Grand Total:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbPIC
        '
        Me.gbPIC.BackColor = System.Drawing.Color.Lavender
        Me.gbPIC.Controls.Add(Me.pnlPIC)
        Me.gbPIC.Controls.Add(Me.Panel4)
        Me.gbPIC.Controls.Add(Me.dvPIC)
        Me.gbPIC.Location = New System.Drawing.Point(88, 0)
        Me.gbPIC.Name = "gbPIC"
        Me.gbPIC.Size = New System.Drawing.Size(120, 344)
        Me.gbPIC.TabIndex = 13
        Me.gbPIC.TabStop = False
        Me.gbPIC.Text = "PIC"
        '
        'pnlPIC
        '
        Me.pnlPIC.Controls.Add(Me.cb15)
        Me.pnlPIC.Controls.Add(Me.cb14)
        Me.pnlPIC.Controls.Add(Me.cb13)
        Me.pnlPIC.Controls.Add(Me.cb12)
        Me.pnlPIC.Controls.Add(Me.cb11)
        Me.pnlPIC.Controls.Add(Me.cb10)
        Me.pnlPIC.Controls.Add(Me.cb9)
        Me.pnlPIC.Controls.Add(Me.cb8)
        Me.pnlPIC.Controls.Add(Me.cb7)
        Me.pnlPIC.Controls.Add(Me.cb6)
        Me.pnlPIC.Controls.Add(Me.cb5)
        Me.pnlPIC.Controls.Add(Me.cb4)
        Me.pnlPIC.Controls.Add(Me.cb3)
        Me.pnlPIC.Controls.Add(Me.cb2)
        Me.pnlPIC.Controls.Add(Me.cb1)
        Me.pnlPIC.Location = New System.Drawing.Point(92, 12)
        Me.pnlPIC.Name = "pnlPIC"
        Me.pnlPIC.Size = New System.Drawing.Size(16, 284)
        Me.pnlPIC.TabIndex = 3
        '
        'cb15
        '
        Me.cb15.Location = New System.Drawing.Point(0, 248)
        Me.cb15.Name = "cb15"
        Me.cb15.Size = New System.Drawing.Size(16, 24)
        Me.cb15.TabIndex = 15
        '
        'cb14
        '
        Me.cb14.Location = New System.Drawing.Point(0, 232)
        Me.cb14.Name = "cb14"
        Me.cb14.Size = New System.Drawing.Size(16, 24)
        Me.cb14.TabIndex = 14
        '
        'cb13
        '
        Me.cb13.Location = New System.Drawing.Point(0, 216)
        Me.cb13.Name = "cb13"
        Me.cb13.Size = New System.Drawing.Size(16, 24)
        Me.cb13.TabIndex = 13
        '
        'cb12
        '
        Me.cb12.Location = New System.Drawing.Point(0, 200)
        Me.cb12.Name = "cb12"
        Me.cb12.Size = New System.Drawing.Size(16, 24)
        Me.cb12.TabIndex = 12
        '
        'cb11
        '
        Me.cb11.Location = New System.Drawing.Point(0, 184)
        Me.cb11.Name = "cb11"
        Me.cb11.Size = New System.Drawing.Size(16, 24)
        Me.cb11.TabIndex = 11
        '
        'cb10
        '
        Me.cb10.Location = New System.Drawing.Point(0, 144)
        Me.cb10.Name = "cb10"
        Me.cb10.Size = New System.Drawing.Size(16, 24)
        Me.cb10.TabIndex = 9
        '
        'cb9
        '
        Me.cb9.Location = New System.Drawing.Point(0, 128)
        Me.cb9.Name = "cb9"
        Me.cb9.Size = New System.Drawing.Size(16, 24)
        Me.cb9.TabIndex = 8
        '
        'cb8
        '
        Me.cb8.Location = New System.Drawing.Point(0, 112)
        Me.cb8.Name = "cb8"
        Me.cb8.Size = New System.Drawing.Size(16, 24)
        Me.cb8.TabIndex = 7
        '
        'cb7
        '
        Me.cb7.Location = New System.Drawing.Point(0, 96)
        Me.cb7.Name = "cb7"
        Me.cb7.Size = New System.Drawing.Size(16, 24)
        Me.cb7.TabIndex = 6
        '
        'cb6
        '
        Me.cb6.Location = New System.Drawing.Point(0, 80)
        Me.cb6.Name = "cb6"
        Me.cb6.Size = New System.Drawing.Size(16, 24)
        Me.cb6.TabIndex = 5
        '
        'cb5
        '
        Me.cb5.Location = New System.Drawing.Point(0, 64)
        Me.cb5.Name = "cb5"
        Me.cb5.Size = New System.Drawing.Size(16, 24)
        Me.cb5.TabIndex = 4
        '
        'cb4
        '
        Me.cb4.Location = New System.Drawing.Point(0, 48)
        Me.cb4.Name = "cb4"
        Me.cb4.Size = New System.Drawing.Size(16, 24)
        Me.cb4.TabIndex = 3
        '
        'cb3
        '
        Me.cb3.Location = New System.Drawing.Point(0, 32)
        Me.cb3.Name = "cb3"
        Me.cb3.Size = New System.Drawing.Size(16, 24)
        Me.cb3.TabIndex = 2
        '
        'cb2
        '
        Me.cb2.Location = New System.Drawing.Point(0, 16)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(16, 24)
        Me.cb2.TabIndex = 1
        '
        'cb1
        '
        Me.cb1.Location = New System.Drawing.Point(0, 0)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(16, 24)
        Me.cb1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.tbtPICNight)
        Me.Panel4.Controls.Add(Me.tbtPICIFR)
        Me.Panel4.Controls.Add(Me.tbtPICXCountry)
        Me.Panel4.Controls.Add(Me.tbtPICSolo)
        Me.Panel4.Controls.Add(Me.tbtPICDualR)
        Me.Panel4.Controls.Add(Me.tbtPICSimIFR)
        Me.Panel4.Controls.Add(Me.tbtPICFormation)
        Me.Panel4.Controls.Add(Me.tbtPICSimulator)
        Me.Panel4.Controls.Add(Me.tbtPICCust01)
        Me.Panel4.Controls.Add(Me.tbtPICCust02)
        Me.Panel4.Controls.Add(Me.tbtPICPrimary)
        Me.Panel4.Controls.Add(Me.tbtPICSecondary)
        Me.Panel4.Controls.Add(Me.tbtPICInstructor)
        Me.Panel4.Controls.Add(Me.tbtPICEvaluator)
        Me.Panel4.Controls.Add(Me.tbtPICOther)
        Me.Panel4.Location = New System.Drawing.Point(4, 16)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(88, 272)
        Me.Panel4.TabIndex = 4
        '
        'tbtPICNight
        '
        Me.tbtPICNight.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICNight.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICNight.Location = New System.Drawing.Point(0, 0)
        Me.tbtPICNight.Name = "tbtPICNight"
        Me.tbtPICNight.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICNight.TabIndex = 0
        Me.tbtPICNight.Tag = "1"
        Me.tbtPICNight.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICNight.TimeString = "0.0"
        Me.tbtPICNight.ValueMinutes = 0
        '
        'tbtPICIFR
        '
        Me.tbtPICIFR.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICIFR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICIFR.Location = New System.Drawing.Point(0, 16)
        Me.tbtPICIFR.Name = "tbtPICIFR"
        Me.tbtPICIFR.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICIFR.TabIndex = 0
        Me.tbtPICIFR.Tag = "2"
        Me.tbtPICIFR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICIFR.TimeString = "0.0"
        Me.tbtPICIFR.ValueMinutes = 0
        '
        'tbtPICXCountry
        '
        Me.tbtPICXCountry.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICXCountry.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICXCountry.Location = New System.Drawing.Point(0, 32)
        Me.tbtPICXCountry.Name = "tbtPICXCountry"
        Me.tbtPICXCountry.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICXCountry.TabIndex = 0
        Me.tbtPICXCountry.Tag = "3"
        Me.tbtPICXCountry.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICXCountry.TimeString = "0.0"
        Me.tbtPICXCountry.ValueMinutes = 0
        '
        'tbtPICSolo
        '
        Me.tbtPICSolo.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICSolo.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICSolo.Location = New System.Drawing.Point(0, 48)
        Me.tbtPICSolo.Name = "tbtPICSolo"
        Me.tbtPICSolo.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICSolo.TabIndex = 0
        Me.tbtPICSolo.Tag = "4"
        Me.tbtPICSolo.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICSolo.TimeString = "0.0"
        Me.tbtPICSolo.ValueMinutes = 0
        '
        'tbtPICDualR
        '
        Me.tbtPICDualR.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICDualR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICDualR.Location = New System.Drawing.Point(0, 64)
        Me.tbtPICDualR.Name = "tbtPICDualR"
        Me.tbtPICDualR.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICDualR.TabIndex = 0
        Me.tbtPICDualR.Tag = "5"
        Me.tbtPICDualR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICDualR.TimeString = "0.0"
        Me.tbtPICDualR.ValueMinutes = 0
        '
        'tbtPICSimIFR
        '
        Me.tbtPICSimIFR.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICSimIFR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICSimIFR.Location = New System.Drawing.Point(0, 80)
        Me.tbtPICSimIFR.Name = "tbtPICSimIFR"
        Me.tbtPICSimIFR.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICSimIFR.TabIndex = 0
        Me.tbtPICSimIFR.Tag = "6"
        Me.tbtPICSimIFR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICSimIFR.TimeString = "0.0"
        Me.tbtPICSimIFR.ValueMinutes = 0
        '
        'tbtPICFormation
        '
        Me.tbtPICFormation.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICFormation.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICFormation.Location = New System.Drawing.Point(0, 96)
        Me.tbtPICFormation.Name = "tbtPICFormation"
        Me.tbtPICFormation.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICFormation.TabIndex = 0
        Me.tbtPICFormation.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICFormation.TimeString = "0.0"
        Me.tbtPICFormation.ValueMinutes = 0
        '
        'tbtPICSimulator
        '
        Me.tbtPICSimulator.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICSimulator.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICSimulator.Location = New System.Drawing.Point(0, 112)
        Me.tbtPICSimulator.Name = "tbtPICSimulator"
        Me.tbtPICSimulator.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICSimulator.TabIndex = 0
        Me.tbtPICSimulator.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICSimulator.TimeString = "0.0"
        Me.tbtPICSimulator.ValueMinutes = 0
        '
        'tbtPICCust01
        '
        Me.tbtPICCust01.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICCust01.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICCust01.Location = New System.Drawing.Point(0, 128)
        Me.tbtPICCust01.Name = "tbtPICCust01"
        Me.tbtPICCust01.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICCust01.TabIndex = 0
        Me.tbtPICCust01.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICCust01.TimeString = "0.0"
        Me.tbtPICCust01.ValueMinutes = 0
        '
        'tbtPICCust02
        '
        Me.tbtPICCust02.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICCust02.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICCust02.Location = New System.Drawing.Point(0, 144)
        Me.tbtPICCust02.Name = "tbtPICCust02"
        Me.tbtPICCust02.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICCust02.TabIndex = 0
        Me.tbtPICCust02.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICCust02.TimeString = "0.0"
        Me.tbtPICCust02.ValueMinutes = 0
        '
        'tbtPICPrimary
        '
        Me.tbtPICPrimary.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICPrimary.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICPrimary.Location = New System.Drawing.Point(0, 184)
        Me.tbtPICPrimary.Name = "tbtPICPrimary"
        Me.tbtPICPrimary.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICPrimary.TabIndex = 0
        Me.tbtPICPrimary.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICPrimary.TimeString = "0.0"
        Me.tbtPICPrimary.ValueMinutes = 0
        '
        'tbtPICSecondary
        '
        Me.tbtPICSecondary.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICSecondary.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICSecondary.Location = New System.Drawing.Point(0, 200)
        Me.tbtPICSecondary.Name = "tbtPICSecondary"
        Me.tbtPICSecondary.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICSecondary.TabIndex = 0
        Me.tbtPICSecondary.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICSecondary.TimeString = "0.0"
        Me.tbtPICSecondary.ValueMinutes = 0
        '
        'tbtPICInstructor
        '
        Me.tbtPICInstructor.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICInstructor.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICInstructor.Location = New System.Drawing.Point(0, 216)
        Me.tbtPICInstructor.Name = "tbtPICInstructor"
        Me.tbtPICInstructor.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICInstructor.TabIndex = 0
        Me.tbtPICInstructor.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICInstructor.TimeString = "0.0"
        Me.tbtPICInstructor.ValueMinutes = 0
        '
        'tbtPICEvaluator
        '
        Me.tbtPICEvaluator.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICEvaluator.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICEvaluator.Location = New System.Drawing.Point(0, 232)
        Me.tbtPICEvaluator.Name = "tbtPICEvaluator"
        Me.tbtPICEvaluator.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICEvaluator.TabIndex = 0
        Me.tbtPICEvaluator.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICEvaluator.TimeString = "0.0"
        Me.tbtPICEvaluator.ValueMinutes = 0
        '
        'tbtPICOther
        '
        Me.tbtPICOther.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICOther.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICOther.Location = New System.Drawing.Point(0, 248)
        Me.tbtPICOther.Name = "tbtPICOther"
        Me.tbtPICOther.Size = New System.Drawing.Size(88, 16)
        Me.tbtPICOther.TabIndex = 0
        Me.tbtPICOther.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICOther.TimeString = "0.0"
        Me.tbtPICOther.ValueMinutes = 0
        '
        'dvPIC
        '
        Me.dvPIC.BackColor = System.Drawing.Color.Lavender
        Me.dvPIC.ForeColor = System.Drawing.SystemColors.ControlText
        iPassengers.Label = "Passengers:"
        iPassengers.Name = "Pax"
        iPassengers.Text = Nothing
        iPassengers.TextBackColor = System.Drawing.SystemColors.ControlLight
        iCargo.Label = "Cargo:"
        iCargo.Name = "Cargo"
        iCargo.Text = Nothing
        iCargo.TextBackColor = System.Drawing.SystemColors.ControlLight
        Me.dvPIC.Items.Add(iPassengers)
        Me.dvPIC.Items.Add(iCargo)
        Me.dvPIC.LabelWidth = 0
        Me.dvPIC.Location = New System.Drawing.Point(8, 296)
        Me.dvPIC.Name = "dvPIC"
        Me.dvPIC.Size = New System.Drawing.Size(104, 40)
        Me.dvPIC.TabIndex = 2
        '
        'gbSIC
        '
        Me.gbSIC.BackColor = System.Drawing.Color.LemonChiffon
        Me.gbSIC.Controls.Add(Me.dtvSIC)
        Me.gbSIC.Controls.Add(Me.Panel7)
        Me.gbSIC.Controls.Add(Me.Panel6)
        Me.gbSIC.Location = New System.Drawing.Point(228, 0)
        Me.gbSIC.Name = "gbSIC"
        Me.gbSIC.Size = New System.Drawing.Size(120, 344)
        Me.gbSIC.TabIndex = 13
        Me.gbSIC.TabStop = False
        Me.gbSIC.Text = "SIC"
        '
        'dtvSIC
        '
        Me.dtvSIC.BackColor = System.Drawing.Color.LemonChiffon
        Me.dtvSIC.ForeColor = System.Drawing.SystemColors.ControlText
        iPaxSIC.Label = "Passengers:"
        iPaxSIC.Name = "Pax"
        iPaxSIC.Text = Nothing
        iPaxSIC.TextBackColor = System.Drawing.SystemColors.ControlLight
        iCargoSIC.Label = "Cargo:"
        iCargoSIC.Name = "Cargo"
        iCargoSIC.Text = Nothing
        iCargoSIC.TextBackColor = System.Drawing.SystemColors.ControlLight
        Me.dtvSIC.Items.Add(iPaxSIC)
        Me.dtvSIC.Items.Add(iCargoSIC)
        Me.dtvSIC.LabelWidth = 0
        Me.dtvSIC.Location = New System.Drawing.Point(8, 296)
        Me.dtvSIC.Name = "dtvSIC"
        Me.dtvSIC.Size = New System.Drawing.Size(104, 40)
        Me.dtvSIC.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.tbtSICNight)
        Me.Panel7.Controls.Add(Me.tbtSICIFR)
        Me.Panel7.Controls.Add(Me.tbtSICXCountry)
        Me.Panel7.Controls.Add(Me.tbtSICSolo)
        Me.Panel7.Controls.Add(Me.tbtSICDualR)
        Me.Panel7.Controls.Add(Me.tbtSICSimIFR)
        Me.Panel7.Controls.Add(Me.tbtSICFormation)
        Me.Panel7.Controls.Add(Me.tbtSICSimulator)
        Me.Panel7.Controls.Add(Me.tbtSICCust01)
        Me.Panel7.Controls.Add(Me.tbtSICCust02)
        Me.Panel7.Controls.Add(Me.tbtSICPrimary)
        Me.Panel7.Controls.Add(Me.tbtSICSecondary)
        Me.Panel7.Controls.Add(Me.tbtSICInstructor)
        Me.Panel7.Controls.Add(Me.tbtSICEvaluator)
        Me.Panel7.Controls.Add(Me.tbtSICOther)
        Me.Panel7.Location = New System.Drawing.Point(4, 16)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(88, 272)
        Me.Panel7.TabIndex = 4
        '
        'tbtSICNight
        '
        Me.tbtSICNight.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICNight.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICNight.Location = New System.Drawing.Point(0, 0)
        Me.tbtSICNight.Name = "tbtSICNight"
        Me.tbtSICNight.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICNight.TabIndex = 0
        Me.tbtSICNight.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICNight.TimeString = "0.0"
        Me.tbtSICNight.ValueMinutes = 0
        '
        'tbtSICIFR
        '
        Me.tbtSICIFR.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICIFR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICIFR.Location = New System.Drawing.Point(0, 16)
        Me.tbtSICIFR.Name = "tbtSICIFR"
        Me.tbtSICIFR.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICIFR.TabIndex = 0
        Me.tbtSICIFR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICIFR.TimeString = "0.0"
        Me.tbtSICIFR.ValueMinutes = 0
        '
        'tbtSICXCountry
        '
        Me.tbtSICXCountry.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICXCountry.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICXCountry.Location = New System.Drawing.Point(0, 32)
        Me.tbtSICXCountry.Name = "tbtSICXCountry"
        Me.tbtSICXCountry.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICXCountry.TabIndex = 0
        Me.tbtSICXCountry.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICXCountry.TimeString = "0.0"
        Me.tbtSICXCountry.ValueMinutes = 0
        '
        'tbtSICSolo
        '
        Me.tbtSICSolo.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICSolo.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICSolo.Location = New System.Drawing.Point(0, 48)
        Me.tbtSICSolo.Name = "tbtSICSolo"
        Me.tbtSICSolo.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICSolo.TabIndex = 0
        Me.tbtSICSolo.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICSolo.TimeString = "0.0"
        Me.tbtSICSolo.ValueMinutes = 0
        '
        'tbtSICDualR
        '
        Me.tbtSICDualR.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICDualR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICDualR.Location = New System.Drawing.Point(0, 64)
        Me.tbtSICDualR.Name = "tbtSICDualR"
        Me.tbtSICDualR.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICDualR.TabIndex = 0
        Me.tbtSICDualR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICDualR.TimeString = "0.0"
        Me.tbtSICDualR.ValueMinutes = 0
        '
        'tbtSICSimIFR
        '
        Me.tbtSICSimIFR.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICSimIFR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICSimIFR.Location = New System.Drawing.Point(0, 80)
        Me.tbtSICSimIFR.Name = "tbtSICSimIFR"
        Me.tbtSICSimIFR.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICSimIFR.TabIndex = 0
        Me.tbtSICSimIFR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICSimIFR.TimeString = "0.0"
        Me.tbtSICSimIFR.ValueMinutes = 0
        '
        'tbtSICFormation
        '
        Me.tbtSICFormation.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICFormation.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICFormation.Location = New System.Drawing.Point(0, 96)
        Me.tbtSICFormation.Name = "tbtSICFormation"
        Me.tbtSICFormation.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICFormation.TabIndex = 0
        Me.tbtSICFormation.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICFormation.TimeString = "0.0"
        Me.tbtSICFormation.ValueMinutes = 0
        '
        'tbtSICSimulator
        '
        Me.tbtSICSimulator.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICSimulator.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICSimulator.Location = New System.Drawing.Point(0, 112)
        Me.tbtSICSimulator.Name = "tbtSICSimulator"
        Me.tbtSICSimulator.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICSimulator.TabIndex = 0
        Me.tbtSICSimulator.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICSimulator.TimeString = "0.0"
        Me.tbtSICSimulator.ValueMinutes = 0
        '
        'tbtSICCust01
        '
        Me.tbtSICCust01.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICCust01.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICCust01.Location = New System.Drawing.Point(0, 128)
        Me.tbtSICCust01.Name = "tbtSICCust01"
        Me.tbtSICCust01.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICCust01.TabIndex = 0
        Me.tbtSICCust01.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICCust01.TimeString = "0.0"
        Me.tbtSICCust01.ValueMinutes = 0
        '
        'tbtSICCust02
        '
        Me.tbtSICCust02.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICCust02.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICCust02.Location = New System.Drawing.Point(0, 144)
        Me.tbtSICCust02.Name = "tbtSICCust02"
        Me.tbtSICCust02.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICCust02.TabIndex = 0
        Me.tbtSICCust02.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICCust02.TimeString = "0.0"
        Me.tbtSICCust02.ValueMinutes = 0
        '
        'tbtSICPrimary
        '
        Me.tbtSICPrimary.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICPrimary.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICPrimary.Location = New System.Drawing.Point(0, 184)
        Me.tbtSICPrimary.Name = "tbtSICPrimary"
        Me.tbtSICPrimary.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICPrimary.TabIndex = 0
        Me.tbtSICPrimary.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICPrimary.TimeString = "0.0"
        Me.tbtSICPrimary.ValueMinutes = 0
        '
        'tbtSICSecondary
        '
        Me.tbtSICSecondary.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICSecondary.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICSecondary.Location = New System.Drawing.Point(0, 200)
        Me.tbtSICSecondary.Name = "tbtSICSecondary"
        Me.tbtSICSecondary.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICSecondary.TabIndex = 0
        Me.tbtSICSecondary.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICSecondary.TimeString = "0.0"
        Me.tbtSICSecondary.ValueMinutes = 0
        '
        'tbtSICInstructor
        '
        Me.tbtSICInstructor.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICInstructor.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICInstructor.Location = New System.Drawing.Point(0, 216)
        Me.tbtSICInstructor.Name = "tbtSICInstructor"
        Me.tbtSICInstructor.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICInstructor.TabIndex = 0
        Me.tbtSICInstructor.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICInstructor.TimeString = "0.0"
        Me.tbtSICInstructor.ValueMinutes = 0
        '
        'tbtSICEvaluator
        '
        Me.tbtSICEvaluator.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICEvaluator.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICEvaluator.Location = New System.Drawing.Point(0, 232)
        Me.tbtSICEvaluator.Name = "tbtSICEvaluator"
        Me.tbtSICEvaluator.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICEvaluator.TabIndex = 0
        Me.tbtSICEvaluator.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICEvaluator.TimeString = "0.0"
        Me.tbtSICEvaluator.ValueMinutes = 0
        '
        'tbtSICOther
        '
        Me.tbtSICOther.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICOther.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICOther.Location = New System.Drawing.Point(0, 248)
        Me.tbtSICOther.Name = "tbtSICOther"
        Me.tbtSICOther.Size = New System.Drawing.Size(88, 16)
        Me.tbtSICOther.TabIndex = 0
        Me.tbtSICOther.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICOther.TimeString = "0.0"
        Me.tbtSICOther.ValueMinutes = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cbSIC15)
        Me.Panel6.Controls.Add(Me.cbSIC14)
        Me.Panel6.Controls.Add(Me.cbSIC13)
        Me.Panel6.Controls.Add(Me.cbSIC12)
        Me.Panel6.Controls.Add(Me.cbSIC11)
        Me.Panel6.Controls.Add(Me.cbSIC10)
        Me.Panel6.Controls.Add(Me.cbSIC9)
        Me.Panel6.Controls.Add(Me.cbSIC8)
        Me.Panel6.Controls.Add(Me.cbSIC7)
        Me.Panel6.Controls.Add(Me.cbSIC6)
        Me.Panel6.Controls.Add(Me.cbSIC5)
        Me.Panel6.Controls.Add(Me.cbSIC4)
        Me.Panel6.Controls.Add(Me.cbSIC3)
        Me.Panel6.Controls.Add(Me.cbSIC2)
        Me.Panel6.Controls.Add(Me.cbSIC1)
        Me.Panel6.Location = New System.Drawing.Point(92, 12)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(16, 284)
        Me.Panel6.TabIndex = 3
        '
        'cbSIC15
        '
        Me.cbSIC15.Location = New System.Drawing.Point(0, 248)
        Me.cbSIC15.Name = "cbSIC15"
        Me.cbSIC15.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC15.TabIndex = 15
        '
        'cbSIC14
        '
        Me.cbSIC14.Location = New System.Drawing.Point(0, 232)
        Me.cbSIC14.Name = "cbSIC14"
        Me.cbSIC14.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC14.TabIndex = 14
        '
        'cbSIC13
        '
        Me.cbSIC13.Location = New System.Drawing.Point(0, 216)
        Me.cbSIC13.Name = "cbSIC13"
        Me.cbSIC13.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC13.TabIndex = 13
        '
        'cbSIC12
        '
        Me.cbSIC12.Location = New System.Drawing.Point(0, 200)
        Me.cbSIC12.Name = "cbSIC12"
        Me.cbSIC12.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC12.TabIndex = 12
        '
        'cbSIC11
        '
        Me.cbSIC11.Location = New System.Drawing.Point(0, 184)
        Me.cbSIC11.Name = "cbSIC11"
        Me.cbSIC11.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC11.TabIndex = 11
        '
        'cbSIC10
        '
        Me.cbSIC10.Location = New System.Drawing.Point(0, 144)
        Me.cbSIC10.Name = "cbSIC10"
        Me.cbSIC10.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC10.TabIndex = 9
        '
        'cbSIC9
        '
        Me.cbSIC9.Location = New System.Drawing.Point(0, 128)
        Me.cbSIC9.Name = "cbSIC9"
        Me.cbSIC9.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC9.TabIndex = 8
        '
        'cbSIC8
        '
        Me.cbSIC8.Location = New System.Drawing.Point(0, 112)
        Me.cbSIC8.Name = "cbSIC8"
        Me.cbSIC8.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC8.TabIndex = 7
        '
        'cbSIC7
        '
        Me.cbSIC7.Location = New System.Drawing.Point(0, 96)
        Me.cbSIC7.Name = "cbSIC7"
        Me.cbSIC7.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC7.TabIndex = 6
        '
        'cbSIC6
        '
        Me.cbSIC6.Location = New System.Drawing.Point(0, 80)
        Me.cbSIC6.Name = "cbSIC6"
        Me.cbSIC6.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC6.TabIndex = 5
        '
        'cbSIC5
        '
        Me.cbSIC5.Location = New System.Drawing.Point(0, 64)
        Me.cbSIC5.Name = "cbSIC5"
        Me.cbSIC5.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC5.TabIndex = 4
        '
        'cbSIC4
        '
        Me.cbSIC4.Location = New System.Drawing.Point(0, 48)
        Me.cbSIC4.Name = "cbSIC4"
        Me.cbSIC4.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC4.TabIndex = 3
        '
        'cbSIC3
        '
        Me.cbSIC3.Location = New System.Drawing.Point(0, 32)
        Me.cbSIC3.Name = "cbSIC3"
        Me.cbSIC3.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC3.TabIndex = 2
        '
        'cbSIC2
        '
        Me.cbSIC2.Location = New System.Drawing.Point(0, 16)
        Me.cbSIC2.Name = "cbSIC2"
        Me.cbSIC2.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC2.TabIndex = 1
        '
        'cbSIC1
        '
        Me.cbSIC1.Location = New System.Drawing.Point(0, 0)
        Me.cbSIC1.Name = "cbSIC1"
        Me.cbSIC1.Size = New System.Drawing.Size(16, 24)
        Me.cbSIC1.TabIndex = 0
        '
        'gbOther
        '
        Me.gbOther.BackColor = System.Drawing.Color.OldLace
        Me.gbOther.Controls.Add(Me.Panel9)
        Me.gbOther.Controls.Add(Me.dtvOther)
        Me.gbOther.Controls.Add(Me.Panel10)
        Me.gbOther.Location = New System.Drawing.Point(368, 0)
        Me.gbOther.Name = "gbOther"
        Me.gbOther.Size = New System.Drawing.Size(120, 344)
        Me.gbOther.TabIndex = 13
        Me.gbOther.TabStop = False
        Me.gbOther.Text = "Other"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.cbO15)
        Me.Panel9.Controls.Add(Me.cbO14)
        Me.Panel9.Controls.Add(Me.cbO13)
        Me.Panel9.Controls.Add(Me.cbO12)
        Me.Panel9.Controls.Add(Me.cbO11)
        Me.Panel9.Controls.Add(Me.cbO10)
        Me.Panel9.Controls.Add(Me.cbO9)
        Me.Panel9.Controls.Add(Me.cbO8)
        Me.Panel9.Controls.Add(Me.cbO7)
        Me.Panel9.Controls.Add(Me.cbO6)
        Me.Panel9.Controls.Add(Me.cbO5)
        Me.Panel9.Controls.Add(Me.cbO4)
        Me.Panel9.Controls.Add(Me.cbO3)
        Me.Panel9.Controls.Add(Me.cbO2)
        Me.Panel9.Controls.Add(Me.cbO1)
        Me.Panel9.Location = New System.Drawing.Point(92, 12)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(16, 284)
        Me.Panel9.TabIndex = 3
        '
        'cbO15
        '
        Me.cbO15.Location = New System.Drawing.Point(0, 248)
        Me.cbO15.Name = "cbO15"
        Me.cbO15.Size = New System.Drawing.Size(16, 24)
        Me.cbO15.TabIndex = 15
        '
        'cbO14
        '
        Me.cbO14.Location = New System.Drawing.Point(0, 232)
        Me.cbO14.Name = "cbO14"
        Me.cbO14.Size = New System.Drawing.Size(16, 24)
        Me.cbO14.TabIndex = 14
        '
        'cbO13
        '
        Me.cbO13.Location = New System.Drawing.Point(0, 216)
        Me.cbO13.Name = "cbO13"
        Me.cbO13.Size = New System.Drawing.Size(16, 24)
        Me.cbO13.TabIndex = 13
        '
        'cbO12
        '
        Me.cbO12.Location = New System.Drawing.Point(0, 200)
        Me.cbO12.Name = "cbO12"
        Me.cbO12.Size = New System.Drawing.Size(16, 24)
        Me.cbO12.TabIndex = 12
        '
        'cbO11
        '
        Me.cbO11.Location = New System.Drawing.Point(0, 184)
        Me.cbO11.Name = "cbO11"
        Me.cbO11.Size = New System.Drawing.Size(16, 24)
        Me.cbO11.TabIndex = 11
        '
        'cbO10
        '
        Me.cbO10.Location = New System.Drawing.Point(0, 144)
        Me.cbO10.Name = "cbO10"
        Me.cbO10.Size = New System.Drawing.Size(16, 24)
        Me.cbO10.TabIndex = 9
        '
        'cbO9
        '
        Me.cbO9.Location = New System.Drawing.Point(0, 128)
        Me.cbO9.Name = "cbO9"
        Me.cbO9.Size = New System.Drawing.Size(16, 24)
        Me.cbO9.TabIndex = 8
        '
        'cbO8
        '
        Me.cbO8.Location = New System.Drawing.Point(0, 112)
        Me.cbO8.Name = "cbO8"
        Me.cbO8.Size = New System.Drawing.Size(16, 24)
        Me.cbO8.TabIndex = 7
        '
        'cbO7
        '
        Me.cbO7.Location = New System.Drawing.Point(0, 96)
        Me.cbO7.Name = "cbO7"
        Me.cbO7.Size = New System.Drawing.Size(16, 24)
        Me.cbO7.TabIndex = 6
        '
        'cbO6
        '
        Me.cbO6.Location = New System.Drawing.Point(0, 80)
        Me.cbO6.Name = "cbO6"
        Me.cbO6.Size = New System.Drawing.Size(16, 24)
        Me.cbO6.TabIndex = 5
        '
        'cbO5
        '
        Me.cbO5.Location = New System.Drawing.Point(0, 64)
        Me.cbO5.Name = "cbO5"
        Me.cbO5.Size = New System.Drawing.Size(16, 24)
        Me.cbO5.TabIndex = 4
        '
        'cbO4
        '
        Me.cbO4.Location = New System.Drawing.Point(0, 48)
        Me.cbO4.Name = "cbO4"
        Me.cbO4.Size = New System.Drawing.Size(16, 24)
        Me.cbO4.TabIndex = 3
        '
        'cbO3
        '
        Me.cbO3.Location = New System.Drawing.Point(0, 32)
        Me.cbO3.Name = "cbO3"
        Me.cbO3.Size = New System.Drawing.Size(16, 24)
        Me.cbO3.TabIndex = 2
        '
        'cbO2
        '
        Me.cbO2.Location = New System.Drawing.Point(0, 16)
        Me.cbO2.Name = "cbO2"
        Me.cbO2.Size = New System.Drawing.Size(16, 24)
        Me.cbO2.TabIndex = 1
        '
        'cbO1
        '
        Me.cbO1.Location = New System.Drawing.Point(0, 0)
        Me.cbO1.Name = "cbO1"
        Me.cbO1.Size = New System.Drawing.Size(16, 24)
        Me.cbO1.TabIndex = 0
        '
        'dtvOther
        '
        Me.dtvOther.BackColor = System.Drawing.Color.OldLace
        Me.dtvOther.ForeColor = System.Drawing.SystemColors.ControlText
        iPaxO.Label = "Passengers:"
        iPaxO.Name = "Pax"
        iPaxO.Text = Nothing
        iPaxO.TextBackColor = System.Drawing.SystemColors.ControlLight
        iCargoO.Label = "Cargo:"
        iCargoO.Name = "Cargo"
        iCargoO.Text = Nothing
        iCargoO.TextBackColor = System.Drawing.SystemColors.ControlLight
        Me.dtvOther.Items.Add(iPaxO)
        Me.dtvOther.Items.Add(iCargoO)
        Me.dtvOther.LabelWidth = 0
        Me.dtvOther.Location = New System.Drawing.Point(8, 296)
        Me.dtvOther.Name = "dtvOther"
        Me.dtvOther.Size = New System.Drawing.Size(104, 40)
        Me.dtvOther.TabIndex = 2
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.tbtONight)
        Me.Panel10.Controls.Add(Me.tbtOIFR)
        Me.Panel10.Controls.Add(Me.tbtOXCountry)
        Me.Panel10.Controls.Add(Me.tbtOSolo)
        Me.Panel10.Controls.Add(Me.tbtODualR)
        Me.Panel10.Controls.Add(Me.tbtOSimIFR)
        Me.Panel10.Controls.Add(Me.tbtOFormation)
        Me.Panel10.Controls.Add(Me.tbtOSimulator)
        Me.Panel10.Controls.Add(Me.tbtOCust01)
        Me.Panel10.Controls.Add(Me.tbtOCust02)
        Me.Panel10.Controls.Add(Me.tbtOPrimary)
        Me.Panel10.Controls.Add(Me.tbtOSecondary)
        Me.Panel10.Controls.Add(Me.tbtOInstructor)
        Me.Panel10.Controls.Add(Me.tbtOEvaluator)
        Me.Panel10.Controls.Add(Me.tbtOOther)
        Me.Panel10.Location = New System.Drawing.Point(4, 16)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(88, 272)
        Me.Panel10.TabIndex = 4
        '
        'tbtONight
        '
        Me.tbtONight.BackColor = System.Drawing.Color.OldLace
        Me.tbtONight.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtONight.Location = New System.Drawing.Point(0, 0)
        Me.tbtONight.Name = "tbtONight"
        Me.tbtONight.Size = New System.Drawing.Size(88, 16)
        Me.tbtONight.TabIndex = 0
        Me.tbtONight.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtONight.TimeString = "0.0"
        Me.tbtONight.ValueMinutes = 0
        '
        'tbtOIFR
        '
        Me.tbtOIFR.BackColor = System.Drawing.Color.OldLace
        Me.tbtOIFR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOIFR.Location = New System.Drawing.Point(0, 16)
        Me.tbtOIFR.Name = "tbtOIFR"
        Me.tbtOIFR.Size = New System.Drawing.Size(88, 16)
        Me.tbtOIFR.TabIndex = 0
        Me.tbtOIFR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOIFR.TimeString = "0.0"
        Me.tbtOIFR.ValueMinutes = 0
        '
        'tbtOXCountry
        '
        Me.tbtOXCountry.BackColor = System.Drawing.Color.OldLace
        Me.tbtOXCountry.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOXCountry.Location = New System.Drawing.Point(0, 32)
        Me.tbtOXCountry.Name = "tbtOXCountry"
        Me.tbtOXCountry.Size = New System.Drawing.Size(88, 16)
        Me.tbtOXCountry.TabIndex = 0
        Me.tbtOXCountry.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOXCountry.TimeString = "0.0"
        Me.tbtOXCountry.ValueMinutes = 0
        '
        'tbtOSolo
        '
        Me.tbtOSolo.BackColor = System.Drawing.Color.OldLace
        Me.tbtOSolo.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOSolo.Location = New System.Drawing.Point(0, 48)
        Me.tbtOSolo.Name = "tbtOSolo"
        Me.tbtOSolo.Size = New System.Drawing.Size(88, 16)
        Me.tbtOSolo.TabIndex = 0
        Me.tbtOSolo.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOSolo.TimeString = "0.0"
        Me.tbtOSolo.ValueMinutes = 0
        '
        'tbtODualR
        '
        Me.tbtODualR.BackColor = System.Drawing.Color.OldLace
        Me.tbtODualR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtODualR.Location = New System.Drawing.Point(0, 64)
        Me.tbtODualR.Name = "tbtODualR"
        Me.tbtODualR.Size = New System.Drawing.Size(88, 16)
        Me.tbtODualR.TabIndex = 0
        Me.tbtODualR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtODualR.TimeString = "0.0"
        Me.tbtODualR.ValueMinutes = 0
        '
        'tbtOSimIFR
        '
        Me.tbtOSimIFR.BackColor = System.Drawing.Color.OldLace
        Me.tbtOSimIFR.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOSimIFR.Location = New System.Drawing.Point(0, 80)
        Me.tbtOSimIFR.Name = "tbtOSimIFR"
        Me.tbtOSimIFR.Size = New System.Drawing.Size(88, 16)
        Me.tbtOSimIFR.TabIndex = 0
        Me.tbtOSimIFR.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOSimIFR.TimeString = "0.0"
        Me.tbtOSimIFR.ValueMinutes = 0
        '
        'tbtOFormation
        '
        Me.tbtOFormation.BackColor = System.Drawing.Color.OldLace
        Me.tbtOFormation.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOFormation.Location = New System.Drawing.Point(0, 96)
        Me.tbtOFormation.Name = "tbtOFormation"
        Me.tbtOFormation.Size = New System.Drawing.Size(88, 16)
        Me.tbtOFormation.TabIndex = 0
        Me.tbtOFormation.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOFormation.TimeString = "0.0"
        Me.tbtOFormation.ValueMinutes = 0
        '
        'tbtOSimulator
        '
        Me.tbtOSimulator.BackColor = System.Drawing.Color.OldLace
        Me.tbtOSimulator.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOSimulator.Location = New System.Drawing.Point(0, 112)
        Me.tbtOSimulator.Name = "tbtOSimulator"
        Me.tbtOSimulator.Size = New System.Drawing.Size(88, 16)
        Me.tbtOSimulator.TabIndex = 0
        Me.tbtOSimulator.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOSimulator.TimeString = "0.0"
        Me.tbtOSimulator.ValueMinutes = 0
        '
        'tbtOCust01
        '
        Me.tbtOCust01.BackColor = System.Drawing.Color.OldLace
        Me.tbtOCust01.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOCust01.Location = New System.Drawing.Point(0, 128)
        Me.tbtOCust01.Name = "tbtOCust01"
        Me.tbtOCust01.Size = New System.Drawing.Size(88, 16)
        Me.tbtOCust01.TabIndex = 0
        Me.tbtOCust01.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOCust01.TimeString = "0.0"
        Me.tbtOCust01.ValueMinutes = 0
        '
        'tbtOCust02
        '
        Me.tbtOCust02.BackColor = System.Drawing.Color.OldLace
        Me.tbtOCust02.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOCust02.Location = New System.Drawing.Point(0, 144)
        Me.tbtOCust02.Name = "tbtOCust02"
        Me.tbtOCust02.Size = New System.Drawing.Size(88, 16)
        Me.tbtOCust02.TabIndex = 0
        Me.tbtOCust02.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOCust02.TimeString = "0.0"
        Me.tbtOCust02.ValueMinutes = 0
        '
        'tbtOPrimary
        '
        Me.tbtOPrimary.BackColor = System.Drawing.Color.OldLace
        Me.tbtOPrimary.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOPrimary.Location = New System.Drawing.Point(0, 184)
        Me.tbtOPrimary.Name = "tbtOPrimary"
        Me.tbtOPrimary.Size = New System.Drawing.Size(88, 16)
        Me.tbtOPrimary.TabIndex = 0
        Me.tbtOPrimary.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOPrimary.TimeString = "0.0"
        Me.tbtOPrimary.ValueMinutes = 0
        '
        'tbtOSecondary
        '
        Me.tbtOSecondary.BackColor = System.Drawing.Color.OldLace
        Me.tbtOSecondary.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOSecondary.Location = New System.Drawing.Point(0, 200)
        Me.tbtOSecondary.Name = "tbtOSecondary"
        Me.tbtOSecondary.Size = New System.Drawing.Size(88, 16)
        Me.tbtOSecondary.TabIndex = 0
        Me.tbtOSecondary.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOSecondary.TimeString = "0.0"
        Me.tbtOSecondary.ValueMinutes = 0
        '
        'tbtOInstructor
        '
        Me.tbtOInstructor.BackColor = System.Drawing.Color.OldLace
        Me.tbtOInstructor.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOInstructor.Location = New System.Drawing.Point(0, 216)
        Me.tbtOInstructor.Name = "tbtOInstructor"
        Me.tbtOInstructor.Size = New System.Drawing.Size(88, 16)
        Me.tbtOInstructor.TabIndex = 0
        Me.tbtOInstructor.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOInstructor.TimeString = "0.0"
        Me.tbtOInstructor.ValueMinutes = 0
        '
        'tbtOEvaluator
        '
        Me.tbtOEvaluator.BackColor = System.Drawing.Color.OldLace
        Me.tbtOEvaluator.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOEvaluator.Location = New System.Drawing.Point(0, 232)
        Me.tbtOEvaluator.Name = "tbtOEvaluator"
        Me.tbtOEvaluator.Size = New System.Drawing.Size(88, 16)
        Me.tbtOEvaluator.TabIndex = 0
        Me.tbtOEvaluator.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOEvaluator.TimeString = "0.0"
        Me.tbtOEvaluator.ValueMinutes = 0
        '
        'tbtOOther
        '
        Me.tbtOOther.BackColor = System.Drawing.Color.OldLace
        Me.tbtOOther.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOOther.Location = New System.Drawing.Point(0, 248)
        Me.tbtOOther.Name = "tbtOOther"
        Me.tbtOOther.Size = New System.Drawing.Size(88, 16)
        Me.tbtOOther.TabIndex = 0
        Me.tbtOOther.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOOther.TimeString = "0.0"
        Me.tbtOOther.ValueMinutes = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.pnlPICTotals)
        Me.GroupBox5.Controls.Add(Me.pnlSICTotals)
        Me.GroupBox5.Controls.Add(Me.pnlOtherTotals)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 352)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(480, 48)
        Me.GroupBox5.TabIndex = 14
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "SubTotals"
        '
        'pnlPICTotals
        '
        Me.pnlPICTotals.BackColor = System.Drawing.Color.Lavender
        Me.pnlPICTotals.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPICTotals.Controls.Add(Me.tbtPICTotal)
        Me.pnlPICTotals.Enabled = False
        Me.pnlPICTotals.Location = New System.Drawing.Point(72, 8)
        Me.pnlPICTotals.Name = "pnlPICTotals"
        Me.pnlPICTotals.Size = New System.Drawing.Size(120, 35)
        Me.pnlPICTotals.TabIndex = 1
        '
        'tbtPICTotal
        '
        Me.tbtPICTotal.BackColor = System.Drawing.Color.Lavender
        Me.tbtPICTotal.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtPICTotal.Location = New System.Drawing.Point(5, 5)
        Me.tbtPICTotal.Name = "tbtPICTotal"
        Me.tbtPICTotal.Size = New System.Drawing.Size(110, 20)
        Me.tbtPICTotal.TabIndex = 0
        Me.tbtPICTotal.TabStop = False
        Me.tbtPICTotal.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtPICTotal.TimeString = "0.0"
        Me.tbtPICTotal.ValueMinutes = 0
        '
        'pnlSICTotals
        '
        Me.pnlSICTotals.BackColor = System.Drawing.Color.LemonChiffon
        Me.pnlSICTotals.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSICTotals.Controls.Add(Me.tbtSICTotal)
        Me.pnlSICTotals.Enabled = False
        Me.pnlSICTotals.Location = New System.Drawing.Point(212, 8)
        Me.pnlSICTotals.Name = "pnlSICTotals"
        Me.pnlSICTotals.Size = New System.Drawing.Size(120, 35)
        Me.pnlSICTotals.TabIndex = 19
        '
        'tbtSICTotal
        '
        Me.tbtSICTotal.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbtSICTotal.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtSICTotal.Location = New System.Drawing.Point(5, 5)
        Me.tbtSICTotal.Name = "tbtSICTotal"
        Me.tbtSICTotal.Size = New System.Drawing.Size(110, 20)
        Me.tbtSICTotal.TabIndex = 0
        Me.tbtSICTotal.TabStop = False
        Me.tbtSICTotal.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtSICTotal.TimeString = "0.0"
        Me.tbtSICTotal.ValueMinutes = 0
        '
        'pnlOtherTotals
        '
        Me.pnlOtherTotals.BackColor = System.Drawing.Color.OldLace
        Me.pnlOtherTotals.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlOtherTotals.Controls.Add(Me.tbtOTotal)
        Me.pnlOtherTotals.Enabled = False
        Me.pnlOtherTotals.Location = New System.Drawing.Point(352, 8)
        Me.pnlOtherTotals.Name = "pnlOtherTotals"
        Me.pnlOtherTotals.Size = New System.Drawing.Size(120, 35)
        Me.pnlOtherTotals.TabIndex = 19
        '
        'tbtOTotal
        '
        Me.tbtOTotal.BackColor = System.Drawing.Color.OldLace
        Me.tbtOTotal.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtOTotal.Location = New System.Drawing.Point(5, 5)
        Me.tbtOTotal.Name = "tbtOTotal"
        Me.tbtOTotal.Size = New System.Drawing.Size(110, 20)
        Me.tbtOTotal.TabIndex = 0
        Me.tbtOTotal.TabStop = False
        Me.tbtOTotal.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
        Me.tbtOTotal.TimeString = "0.0"
        Me.tbtOTotal.ValueMinutes = 0
        '
        'ep1
        '
        Me.ep1.ContainerControl = Me
        '
        'frmUtil
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(692, 466)
        Me.Controls.Add(Me.tbMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUtil"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NORTENEX DeskLog Utilities"
        Me.tbMain.ResumeLayout(False)
        Me.tbDelete.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.tbAcft.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.tbAirport.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.tbInitialTimes.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.gbPIC.ResumeLayout(False)
        Me.pnlPIC.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.gbSIC.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.gbOther.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.pnlPICTotals.ResumeLayout(False)
        Me.pnlSICTotals.ResumeLayout(False)
        Me.pnlOtherTotals.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
