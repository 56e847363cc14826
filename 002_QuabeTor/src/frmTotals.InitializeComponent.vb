Option Strict Off
Option Explicit On

Partial Public Class frmTotals
	Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Item1 As Resco.Controls.Item
        Dim Item2 As Resco.Controls.Item
        Dim ItemTextBox6 As Resco.Controls.ItemTextBox = New Resco.Controls.ItemTextBox
        Dim ItemTextBox17 As Resco.Controls.ItemTextBox
        Dim ItemTextBox22 As Resco.Controls.ItemTextBox
        Dim ItemTextBox27 As Resco.Controls.ItemTextBox
        Dim ItemTextBox26 As Resco.Controls.ItemTextBox
        Dim ItemTextBox35 As Resco.Controls.ItemTextBox
        Dim ItemTextBox28 As Resco.Controls.ItemTextBox
        Dim ItemTextBox29 As Resco.Controls.ItemTextBox
        Dim ItemTextBox30 As Resco.Controls.ItemTextBox
        Dim ItemTextBox36 As Resco.Controls.ItemTextBox
        Dim ItemTextBox37 As Resco.Controls.ItemTextBox
        Dim ItemTextBox11 As Resco.Controls.ItemTextBox = New Resco.Controls.ItemTextBox
        Dim ItemTextBox13 As Resco.Controls.ItemTextBox
        Dim ItemTextBox14 As Resco.Controls.ItemTextBox
        Dim ItemTextBox20 As Resco.Controls.ItemTextBox
        Dim ItemTextBox25 As Resco.Controls.ItemTextBox
        Dim ItemTextBox38 As Resco.Controls.ItemTextBox
        Dim ItemTextBox39 As Resco.Controls.ItemTextBox
        Dim ItemTextBox15 As Resco.Controls.ItemTextBox
        Dim ItemTextBox18 As Resco.Controls.ItemTextBox
        Dim ItemTextBox19 As Resco.Controls.ItemTextBox
        Dim ItemTextBox23 As Resco.Controls.ItemTextBox
        Dim ItemTextBox16 As Resco.Controls.ItemTextBox = New Resco.Controls.ItemTextBox
        Dim ItemTextBox2 As Resco.Controls.ItemTextBox
        Dim ItemTextBox3 As Resco.Controls.ItemTextBox
        Dim ItemTextBox4 As Resco.Controls.ItemTextBox
        Dim ItemTextBox31 As Resco.Controls.ItemTextBox
        Dim ItemTextBox32 As Resco.Controls.ItemTextBox
        Dim ItemTextBox33 As Resco.Controls.ItemTextBox
        Dim ItemTextBox5 As Resco.Controls.ItemTextBox
        Dim ItemTextBox1 As Resco.Controls.ItemTextBox
        Dim ItemTextBox24 As Resco.Controls.ItemTextBox
        Dim ItemTextBox34 As Resco.Controls.ItemTextBox
        Dim ItemTextBox21 As Resco.Controls.ItemTextBox = New Resco.Controls.ItemTextBox
        Dim ItemTextBox40 As Resco.Controls.ItemTextBox
        Dim ItemTextBox41 As Resco.Controls.ItemTextBox
        Dim ItemTextBox42 As Resco.Controls.ItemTextBox
        Dim ItemTextBox43 As Resco.Controls.ItemTextBox
        Dim ItemTextBox7 As Resco.Controls.ItemTextBox = New Resco.Controls.ItemTextBox
        Dim ItemTextBox8 As Resco.Controls.ItemTextBox = New Resco.Controls.ItemTextBox
        Dim ItemTextBox9 As Resco.Controls.ItemTextBox = New Resco.Controls.ItemTextBox
        Dim ItemTextBox10 As Resco.Controls.ItemTextBox = New Resco.Controls.ItemTextBox
        Dim ItemTextBox12 As Resco.Controls.ItemTextBox = New Resco.Controls.ItemTextBox
        ItemTextBox17 = New Resco.Controls.ItemTextBox
        ItemTextBox22 = New Resco.Controls.ItemTextBox
        ItemTextBox27 = New Resco.Controls.ItemTextBox
        ItemTextBox26 = New Resco.Controls.ItemTextBox
        ItemTextBox35 = New Resco.Controls.ItemTextBox
        ItemTextBox28 = New Resco.Controls.ItemTextBox
        ItemTextBox29 = New Resco.Controls.ItemTextBox
        ItemTextBox30 = New Resco.Controls.ItemTextBox
        ItemTextBox36 = New Resco.Controls.ItemTextBox
        ItemTextBox37 = New Resco.Controls.ItemTextBox
        ItemTextBox13 = New Resco.Controls.ItemTextBox
        ItemTextBox14 = New Resco.Controls.ItemTextBox
        ItemTextBox20 = New Resco.Controls.ItemTextBox
        ItemTextBox25 = New Resco.Controls.ItemTextBox
        ItemTextBox38 = New Resco.Controls.ItemTextBox
        ItemTextBox39 = New Resco.Controls.ItemTextBox
        ItemTextBox15 = New Resco.Controls.ItemTextBox
        ItemTextBox18 = New Resco.Controls.ItemTextBox
        ItemTextBox19 = New Resco.Controls.ItemTextBox
        ItemTextBox23 = New Resco.Controls.ItemTextBox
        ItemTextBox2 = New Resco.Controls.ItemTextBox
        ItemTextBox3 = New Resco.Controls.ItemTextBox
        ItemTextBox4 = New Resco.Controls.ItemTextBox
        ItemTextBox31 = New Resco.Controls.ItemTextBox
        ItemTextBox32 = New Resco.Controls.ItemTextBox
        ItemTextBox33 = New Resco.Controls.ItemTextBox
        Item1 = New Resco.Controls.Item
        ItemTextBox5 = New Resco.Controls.ItemTextBox
        ItemTextBox1 = New Resco.Controls.ItemTextBox
        ItemTextBox24 = New Resco.Controls.ItemTextBox
        ItemTextBox34 = New Resco.Controls.ItemTextBox
        ItemTextBox40 = New Resco.Controls.ItemTextBox
        ItemTextBox41 = New Resco.Controls.ItemTextBox
        ItemTextBox42 = New Resco.Controls.ItemTextBox
        Item2 = New Resco.Controls.Item
        ItemTextBox43 = New Resco.Controls.ItemTextBox
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTotals))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tbLimits = New System.Windows.Forms.TabPage
        Me.pnlLimits = New System.Windows.Forms.Panel
        Me.udLimits4 = New System.Windows.Forms.NumericUpDown
        Me.udLimits3 = New System.Windows.Forms.NumericUpDown
        Me.udLimits2 = New System.Windows.Forms.NumericUpDown
        Me.udLimits1 = New System.Windows.Forms.NumericUpDown
        Me.pnlRuleEdit = New System.Windows.Forms.Panel
        Me.udPNum = New System.Windows.Forms.NumericUpDown
        Me.chkFormat = New System.Windows.Forms.CheckBox
        Me.cboPeriod121 = New System.Windows.Forms.ComboBox
        Me.chkZOnNew121 = New System.Windows.Forms.CheckBox
        Me.gbPeriodInfo = New System.Windows.Forms.GroupBox
        Me.rdo1214 = New System.Windows.Forms.RadioButton
        Me.rdo1213 = New System.Windows.Forms.RadioButton
        Me.rdo1212 = New System.Windows.Forms.RadioButton
        Me.rdo1211 = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtHours4 = New System.Windows.Forms.TextBox
        Me.txtHours3 = New System.Windows.Forms.TextBox
        Me.txtHours2 = New System.Windows.Forms.TextBox
        Me.txtHours1 = New System.Windows.Forms.TextBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.gb121 = New System.Windows.Forms.GroupBox
        Me.dtv121 = New Resco.Controls.DetailView
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkOnlyMil = New System.Windows.Forms.CheckBox
        Me.chkOnlyDeadhead = New System.Windows.Forms.CheckBox
        Me.chkUseDeadhead = New System.Windows.Forms.CheckBox
        Me.chkUseMilTime = New System.Windows.Forms.CheckBox
        Me.gbMil = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.chkMilOnlyCivil = New System.Windows.Forms.CheckBox
        Me.chkMilOnlyDeadHead = New System.Windows.Forms.CheckBox
        Me.chkMilDeadHead = New System.Windows.Forms.CheckBox
        Me.chkMilCivil = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txtMil4 = New System.Windows.Forms.TextBox
        Me.txtMil3 = New System.Windows.Forms.TextBox
        Me.txtMil2 = New System.Windows.Forms.TextBox
        Me.txtMil1 = New System.Windows.Forms.TextBox
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.dtvMil = New Resco.Controls.DetailView
        Me.gbUser = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.chkUserOnlyMil = New System.Windows.Forms.CheckBox
        Me.chkUserOnlyDeadHead = New System.Windows.Forms.CheckBox
        Me.chkUserIncDeadHead = New System.Windows.Forms.CheckBox
        Me.chkUserIncMil = New System.Windows.Forms.CheckBox
        Me.dtvUser = New Resco.Controls.DetailView
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.txtUser4 = New System.Windows.Forms.TextBox
        Me.txtUser3 = New System.Windows.Forms.TextBox
        Me.txtUser2 = New System.Windows.Forms.TextBox
        Me.txtUser1 = New System.Windows.Forms.TextBox
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.gbUTC = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.tbTotals = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAcftTotals = New System.Windows.Forms.TextBox
        Me.txtSortieTotals = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtBlockTotals = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.cboCmd = New System.Windows.Forms.ComboBox
        Me.chkCommand = New System.Windows.Forms.CheckBox
        Me.chkAllAcft = New System.Windows.Forms.CheckBox
        Me.btnSubTotals = New System.Windows.Forms.Button
        Me.gbSubTotals = New System.Windows.Forms.GroupBox
        Me.dtvOPR = New Resco.Controls.DetailView
        Me.dtv781 = New Resco.Controls.DetailView
        Me.dtvSubTotals = New Resco.Controls.DetailView
        Me.gbDates = New System.Windows.Forms.GroupBox
        Me.chkIncDates = New System.Windows.Forms.CheckBox
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.dtpTo = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbATP = New System.Windows.Forms.TabPage
        Me.Button2 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtvATP = New Resco.Controls.DetailView
        Me.dtvATPRemaing = New Resco.Controls.DetailView
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.tbLimits.SuspendLayout()
        Me.pnlLimits.SuspendLayout()
        CType(Me.udLimits4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLimits3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLimits2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLimits1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRuleEdit.SuspendLayout()
        CType(Me.udPNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPeriodInfo.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.gb121.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gbMil.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.gbUser.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.gbUTC.SuspendLayout()
        Me.tbTotals.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.gbSubTotals.SuspendLayout()
        Me.gbDates.SuspendLayout()
        Me.tbATP.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbLimits)
        Me.TabControl1.Controls.Add(Me.tbTotals)
        Me.TabControl1.Controls.Add(Me.tbATP)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(696, 355)
        Me.TabControl1.TabIndex = 0
        '
        'tbLimits
        '
        Me.tbLimits.Controls.Add(Me.pnlLimits)
        Me.tbLimits.Controls.Add(Me.pnlRuleEdit)
        Me.tbLimits.Controls.Add(Me.Panel4)
        Me.tbLimits.Controls.Add(Me.gb121)
        Me.tbLimits.Controls.Add(Me.gbMil)
        Me.tbLimits.Controls.Add(Me.gbUser)
        Me.tbLimits.Controls.Add(Me.gbUTC)
        Me.tbLimits.Controls.Add(Me.btnUpdate)
        Me.tbLimits.Location = New System.Drawing.Point(4, 22)
        Me.tbLimits.Name = "tbLimits"
        Me.tbLimits.Size = New System.Drawing.Size(688, 329)
        Me.tbLimits.TabIndex = 0
        Me.tbLimits.Text = "Flying Limits"
        '
        'pnlLimits
        '
        Me.pnlLimits.Controls.Add(Me.udLimits4)
        Me.pnlLimits.Controls.Add(Me.udLimits3)
        Me.pnlLimits.Controls.Add(Me.udLimits2)
        Me.pnlLimits.Controls.Add(Me.udLimits1)
        Me.pnlLimits.Location = New System.Drawing.Point(392, 272)
        Me.pnlLimits.Name = "pnlLimits"
        Me.pnlLimits.Size = New System.Drawing.Size(56, 72)
        Me.pnlLimits.TabIndex = 7
        Me.pnlLimits.Visible = False
        '
        'udLimits4
        '
        Me.udLimits4.Location = New System.Drawing.Point(0, 48)
        Me.udLimits4.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.udLimits4.Name = "udLimits4"
        Me.udLimits4.Size = New System.Drawing.Size(53, 20)
        Me.udLimits4.TabIndex = 9
        Me.udLimits4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udLimits3
        '
        Me.udLimits3.Location = New System.Drawing.Point(0, 32)
        Me.udLimits3.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.udLimits3.Name = "udLimits3"
        Me.udLimits3.Size = New System.Drawing.Size(53, 20)
        Me.udLimits3.TabIndex = 8
        Me.udLimits3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udLimits2
        '
        Me.udLimits2.Location = New System.Drawing.Point(0, 16)
        Me.udLimits2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.udLimits2.Name = "udLimits2"
        Me.udLimits2.Size = New System.Drawing.Size(53, 20)
        Me.udLimits2.TabIndex = 7
        Me.udLimits2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udLimits1
        '
        Me.udLimits1.Location = New System.Drawing.Point(0, 0)
        Me.udLimits1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.udLimits1.Name = "udLimits1"
        Me.udLimits1.Size = New System.Drawing.Size(53, 20)
        Me.udLimits1.TabIndex = 6
        Me.udLimits1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'pnlRuleEdit
        '
        Me.pnlRuleEdit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRuleEdit.Controls.Add(Me.udPNum)
        Me.pnlRuleEdit.Controls.Add(Me.chkFormat)
        Me.pnlRuleEdit.Controls.Add(Me.cboPeriod121)
        Me.pnlRuleEdit.Controls.Add(Me.chkZOnNew121)
        Me.pnlRuleEdit.Controls.Add(Me.gbPeriodInfo)
        Me.pnlRuleEdit.Location = New System.Drawing.Point(456, 264)
        Me.pnlRuleEdit.Name = "pnlRuleEdit"
        Me.pnlRuleEdit.Size = New System.Drawing.Size(86, 84)
        Me.pnlRuleEdit.TabIndex = 4
        Me.pnlRuleEdit.Visible = False
        '
        'udPNum
        '
        Me.udPNum.Location = New System.Drawing.Point(16, 0)
        Me.udPNum.Maximum = New Decimal(New Integer() {11000, 0, 0, 0})
        Me.udPNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udPNum.Name = "udPNum"
        Me.udPNum.Size = New System.Drawing.Size(64, 20)
        Me.udPNum.TabIndex = 7
        Me.udPNum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkFormat
        '
        Me.chkFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFormat.Location = New System.Drawing.Point(16, 68)
        Me.chkFormat.Name = "chkFormat"
        Me.chkFormat.Size = New System.Drawing.Size(72, 16)
        Me.chkFormat.TabIndex = 6
        Me.chkFormat.Text = "HH:mm"
        '
        'cboPeriod121
        '
        Me.cboPeriod121.Items.AddRange(New Object() {"Hour", "Day", "Month", "Quarter", "Half", "Year"})
        Me.cboPeriod121.Location = New System.Drawing.Point(16, 24)
        Me.cboPeriod121.Name = "cboPeriod121"
        Me.cboPeriod121.Size = New System.Drawing.Size(64, 21)
        Me.cboPeriod121.TabIndex = 1
        '
        'chkZOnNew121
        '
        Me.chkZOnNew121.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkZOnNew121.Location = New System.Drawing.Point(16, 40)
        Me.chkZOnNew121.Name = "chkZOnNew121"
        Me.chkZOnNew121.Size = New System.Drawing.Size(72, 32)
        Me.chkZOnNew121.TabIndex = 2
        Me.chkZOnNew121.Text = "Reset on new period"
        '
        'gbPeriodInfo
        '
        Me.gbPeriodInfo.Controls.Add(Me.rdo1214)
        Me.gbPeriodInfo.Controls.Add(Me.rdo1213)
        Me.gbPeriodInfo.Controls.Add(Me.rdo1212)
        Me.gbPeriodInfo.Controls.Add(Me.rdo1211)
        Me.gbPeriodInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbPeriodInfo.Location = New System.Drawing.Point(0, -8)
        Me.gbPeriodInfo.Name = "gbPeriodInfo"
        Me.gbPeriodInfo.Size = New System.Drawing.Size(24, 120)
        Me.gbPeriodInfo.TabIndex = 4
        Me.gbPeriodInfo.TabStop = False
        '
        'rdo1214
        '
        Me.rdo1214.Location = New System.Drawing.Point(0, 58)
        Me.rdo1214.Name = "rdo1214"
        Me.rdo1214.Size = New System.Drawing.Size(104, 16)
        Me.rdo1214.TabIndex = 3
        '
        'rdo1213
        '
        Me.rdo1213.Location = New System.Drawing.Point(0, 42)
        Me.rdo1213.Name = "rdo1213"
        Me.rdo1213.Size = New System.Drawing.Size(104, 16)
        Me.rdo1213.TabIndex = 2
        '
        'rdo1212
        '
        Me.rdo1212.Location = New System.Drawing.Point(0, 25)
        Me.rdo1212.Name = "rdo1212"
        Me.rdo1212.Size = New System.Drawing.Size(104, 16)
        Me.rdo1212.TabIndex = 1
        '
        'rdo1211
        '
        Me.rdo1211.Checked = True
        Me.rdo1211.Location = New System.Drawing.Point(0, 8)
        Me.rdo1211.Name = "rdo1211"
        Me.rdo1211.Size = New System.Drawing.Size(104, 16)
        Me.rdo1211.TabIndex = 0
        Me.rdo1211.TabStop = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtHours4)
        Me.Panel4.Controls.Add(Me.txtHours3)
        Me.Panel4.Controls.Add(Me.txtHours2)
        Me.Panel4.Controls.Add(Me.txtHours1)
        Me.Panel4.Controls.Add(Me.LinkLabel1)
        Me.Panel4.Location = New System.Drawing.Point(148, 24)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(64, 88)
        Me.Panel4.TabIndex = 5
        '
        'txtHours4
        '
        Me.txtHours4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtHours4.Location = New System.Drawing.Point(0, 64)
        Me.txtHours4.Multiline = True
        Me.txtHours4.Name = "txtHours4"
        Me.txtHours4.ReadOnly = True
        Me.txtHours4.Size = New System.Drawing.Size(53, 16)
        Me.txtHours4.TabIndex = 10
        Me.txtHours4.Text = ""
        '
        'txtHours3
        '
        Me.txtHours3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtHours3.Location = New System.Drawing.Point(0, 48)
        Me.txtHours3.Multiline = True
        Me.txtHours3.Name = "txtHours3"
        Me.txtHours3.ReadOnly = True
        Me.txtHours3.Size = New System.Drawing.Size(53, 16)
        Me.txtHours3.TabIndex = 9
        Me.txtHours3.Text = ""
        '
        'txtHours2
        '
        Me.txtHours2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtHours2.Location = New System.Drawing.Point(0, 32)
        Me.txtHours2.Multiline = True
        Me.txtHours2.Name = "txtHours2"
        Me.txtHours2.ReadOnly = True
        Me.txtHours2.Size = New System.Drawing.Size(53, 16)
        Me.txtHours2.TabIndex = 8
        Me.txtHours2.Text = ""
        '
        'txtHours1
        '
        Me.txtHours1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtHours1.Location = New System.Drawing.Point(0, 16)
        Me.txtHours1.Multiline = True
        Me.txtHours1.Name = "txtHours1"
        Me.txtHours1.ReadOnly = True
        Me.txtHours1.Size = New System.Drawing.Size(53, 16)
        Me.txtHours1.TabIndex = 6
        Me.txtHours1.Text = ""
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(0, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(64, 23)
        Me.LinkLabel1.TabIndex = 7
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Edit Limits"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'gb121
        '
        Me.gb121.Controls.Add(Me.dtv121)
        Me.gb121.Controls.Add(Me.GroupBox2)
        Me.gb121.Location = New System.Drawing.Point(0, 8)
        Me.gb121.Name = "gb121"
        Me.gb121.Size = New System.Drawing.Size(216, 256)
        Me.gb121.TabIndex = 1
        Me.gb121.TabStop = False
        Me.gb121.Text = "FAR 121 Limits"
        '
        'dtv121
        '
        Me.dtv121.Enabled = False
        Me.dtv121.ForeColor = System.Drawing.SystemColors.ControlText
        ItemTextBox6.Label = "24 Hours:"
        ItemTextBox6.Name = "In1"
        ItemTextBox6.Text = Nothing
        ItemTextBox6.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox11.Label = "7-Day:"
        ItemTextBox11.Name = "In2"
        ItemTextBox11.Text = Nothing
        ItemTextBox11.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox16.Label = "Month:"
        ItemTextBox16.Name = "In3"
        ItemTextBox16.Text = Nothing
        ItemTextBox16.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox21.Label = "Annual:"
        ItemTextBox21.Name = "In4"
        ItemTextBox21.Text = Nothing
        ItemTextBox21.TextBackColor = System.Drawing.SystemColors.ControlLight
        Me.dtv121.Items.Add(ItemTextBox6)
        Me.dtv121.Items.Add(ItemTextBox11)
        Me.dtv121.Items.Add(ItemTextBox16)
        Me.dtv121.Items.Add(ItemTextBox21)
        Me.dtv121.LabelWidth = 53
        Me.dtv121.Location = New System.Drawing.Point(8, 32)
        Me.dtv121.Name = "dtv121"
        Me.dtv121.Size = New System.Drawing.Size(136, 72)
        Me.dtv121.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(168, 120)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filters"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkOnlyMil)
        Me.Panel2.Controls.Add(Me.chkOnlyDeadhead)
        Me.Panel2.Controls.Add(Me.chkUseDeadhead)
        Me.Panel2.Controls.Add(Me.chkUseMilTime)
        Me.Panel2.Location = New System.Drawing.Point(16, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(144, 96)
        Me.Panel2.TabIndex = 8
        '
        'chkOnlyMil
        '
        Me.chkOnlyMil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.chkOnlyMil.Location = New System.Drawing.Point(0, 72)
        Me.chkOnlyMil.Name = "chkOnlyMil"
        Me.chkOnlyMil.Size = New System.Drawing.Size(120, 24)
        Me.chkOnlyMil.TabIndex = 3
        Me.chkOnlyMil.Text = "Only Military"
        '
        'chkOnlyDeadhead
        '
        Me.chkOnlyDeadhead.Location = New System.Drawing.Point(0, 48)
        Me.chkOnlyDeadhead.Name = "chkOnlyDeadhead"
        Me.chkOnlyDeadhead.Size = New System.Drawing.Size(128, 24)
        Me.chkOnlyDeadhead.TabIndex = 2
        Me.chkOnlyDeadhead.Text = "Only Deadhead"
        '
        'chkUseDeadhead
        '
        Me.chkUseDeadhead.Location = New System.Drawing.Point(0, 24)
        Me.chkUseDeadhead.Name = "chkUseDeadhead"
        Me.chkUseDeadhead.Size = New System.Drawing.Size(144, 24)
        Me.chkUseDeadhead.TabIndex = 1
        Me.chkUseDeadhead.Text = "Include Deadhead"
        '
        'chkUseMilTime
        '
        Me.chkUseMilTime.Location = New System.Drawing.Point(0, 0)
        Me.chkUseMilTime.Name = "chkUseMilTime"
        Me.chkUseMilTime.Size = New System.Drawing.Size(144, 24)
        Me.chkUseMilTime.TabIndex = 0
        Me.chkUseMilTime.Text = "Include Military Time"
        '
        'gbMil
        '
        Me.gbMil.Controls.Add(Me.GroupBox1)
        Me.gbMil.Controls.Add(Me.Panel5)
        Me.gbMil.Controls.Add(Me.dtvMil)
        Me.gbMil.Location = New System.Drawing.Point(224, 8)
        Me.gbMil.Name = "gbMil"
        Me.gbMil.Size = New System.Drawing.Size(216, 256)
        Me.gbMil.TabIndex = 1
        Me.gbMil.TabStop = False
        Me.gbMil.Text = "Military Limits"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel7)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(168, 120)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filters"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.chkMilOnlyCivil)
        Me.Panel7.Controls.Add(Me.chkMilOnlyDeadHead)
        Me.Panel7.Controls.Add(Me.chkMilDeadHead)
        Me.Panel7.Controls.Add(Me.chkMilCivil)
        Me.Panel7.Location = New System.Drawing.Point(16, 16)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(144, 96)
        Me.Panel7.TabIndex = 8
        '
        'chkMilOnlyCivil
        '
        Me.chkMilOnlyCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.chkMilOnlyCivil.Location = New System.Drawing.Point(0, 72)
        Me.chkMilOnlyCivil.Name = "chkMilOnlyCivil"
        Me.chkMilOnlyCivil.Size = New System.Drawing.Size(120, 24)
        Me.chkMilOnlyCivil.TabIndex = 3
        Me.chkMilOnlyCivil.Text = "Only Civil"
        '
        'chkMilOnlyDeadHead
        '
        Me.chkMilOnlyDeadHead.Location = New System.Drawing.Point(0, 48)
        Me.chkMilOnlyDeadHead.Name = "chkMilOnlyDeadHead"
        Me.chkMilOnlyDeadHead.Size = New System.Drawing.Size(128, 24)
        Me.chkMilOnlyDeadHead.TabIndex = 2
        Me.chkMilOnlyDeadHead.Text = "Only Deadhead"
        '
        'chkMilDeadHead
        '
        Me.chkMilDeadHead.Location = New System.Drawing.Point(0, 24)
        Me.chkMilDeadHead.Name = "chkMilDeadHead"
        Me.chkMilDeadHead.Size = New System.Drawing.Size(144, 24)
        Me.chkMilDeadHead.TabIndex = 1
        Me.chkMilDeadHead.Text = "Include Deadhead"
        '
        'chkMilCivil
        '
        Me.chkMilCivil.Location = New System.Drawing.Point(0, 0)
        Me.chkMilCivil.Name = "chkMilCivil"
        Me.chkMilCivil.Size = New System.Drawing.Size(144, 24)
        Me.chkMilCivil.TabIndex = 0
        Me.chkMilCivil.Text = "Include Civil Time"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtMil4)
        Me.Panel5.Controls.Add(Me.txtMil3)
        Me.Panel5.Controls.Add(Me.txtMil2)
        Me.Panel5.Controls.Add(Me.txtMil1)
        Me.Panel5.Controls.Add(Me.LinkLabel2)
        Me.Panel5.Location = New System.Drawing.Point(148, 16)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(64, 88)
        Me.Panel5.TabIndex = 6
        '
        'txtMil4
        '
        Me.txtMil4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtMil4.Location = New System.Drawing.Point(0, 64)
        Me.txtMil4.Multiline = True
        Me.txtMil4.Name = "txtMil4"
        Me.txtMil4.ReadOnly = True
        Me.txtMil4.Size = New System.Drawing.Size(53, 16)
        Me.txtMil4.TabIndex = 10
        Me.txtMil4.Text = ""
        '
        'txtMil3
        '
        Me.txtMil3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtMil3.Location = New System.Drawing.Point(0, 48)
        Me.txtMil3.Multiline = True
        Me.txtMil3.Name = "txtMil3"
        Me.txtMil3.ReadOnly = True
        Me.txtMil3.Size = New System.Drawing.Size(53, 16)
        Me.txtMil3.TabIndex = 9
        Me.txtMil3.Text = ""
        '
        'txtMil2
        '
        Me.txtMil2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtMil2.Location = New System.Drawing.Point(0, 32)
        Me.txtMil2.Multiline = True
        Me.txtMil2.Name = "txtMil2"
        Me.txtMil2.ReadOnly = True
        Me.txtMil2.Size = New System.Drawing.Size(53, 16)
        Me.txtMil2.TabIndex = 8
        Me.txtMil2.Text = ""
        '
        'txtMil1
        '
        Me.txtMil1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtMil1.Location = New System.Drawing.Point(0, 16)
        Me.txtMil1.Multiline = True
        Me.txtMil1.Name = "txtMil1"
        Me.txtMil1.ReadOnly = True
        Me.txtMil1.Size = New System.Drawing.Size(53, 16)
        Me.txtMil1.TabIndex = 6
        Me.txtMil1.Text = ""
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Location = New System.Drawing.Point(0, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(64, 23)
        Me.LinkLabel2.TabIndex = 7
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Edit Limits"
        Me.LinkLabel2.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'dtvMil
        '
        Me.dtvMil.Enabled = False
        Me.dtvMil.ForeColor = System.Drawing.SystemColors.ControlText
        ItemTextBox7.Label = "30-Day:"
        ItemTextBox7.Name = "In1"
        ItemTextBox7.Text = Nothing
        ItemTextBox7.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox8.Label = "60-Day:"
        ItemTextBox8.Name = "In2"
        ItemTextBox8.Text = Nothing
        ItemTextBox8.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox9.Label = "90-Day:"
        ItemTextBox9.Name = "In3"
        ItemTextBox9.Text = Nothing
        ItemTextBox9.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox10.Label = "Annual:"
        ItemTextBox10.Name = "In4"
        ItemTextBox10.Text = Nothing
        ItemTextBox10.TextBackColor = System.Drawing.SystemColors.ControlLight
        Me.dtvMil.Items.Add(ItemTextBox7)
        Me.dtvMil.Items.Add(ItemTextBox8)
        Me.dtvMil.Items.Add(ItemTextBox9)
        Me.dtvMil.Items.Add(ItemTextBox10)
        Me.dtvMil.LabelWidth = 53
        Me.dtvMil.Location = New System.Drawing.Point(8, 32)
        Me.dtvMil.Name = "dtvMil"
        Me.dtvMil.Size = New System.Drawing.Size(136, 72)
        Me.dtvMil.TabIndex = 0
        '
        'gbUser
        '
        Me.gbUser.Controls.Add(Me.GroupBox3)
        Me.gbUser.Controls.Add(Me.dtvUser)
        Me.gbUser.Controls.Add(Me.Panel6)
        Me.gbUser.Location = New System.Drawing.Point(448, 8)
        Me.gbUser.Name = "gbUser"
        Me.gbUser.Size = New System.Drawing.Size(216, 256)
        Me.gbUser.TabIndex = 1
        Me.gbUser.TabStop = False
        Me.gbUser.Text = "User Defined Limits"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel8)
        Me.GroupBox3.Location = New System.Drawing.Point(24, 128)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(168, 120)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filters"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.chkUserOnlyMil)
        Me.Panel8.Controls.Add(Me.chkUserOnlyDeadHead)
        Me.Panel8.Controls.Add(Me.chkUserIncDeadHead)
        Me.Panel8.Controls.Add(Me.chkUserIncMil)
        Me.Panel8.Location = New System.Drawing.Point(16, 16)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(144, 96)
        Me.Panel8.TabIndex = 8
        '
        'chkUserOnlyMil
        '
        Me.chkUserOnlyMil.Location = New System.Drawing.Point(0, 72)
        Me.chkUserOnlyMil.Name = "chkUserOnlyMil"
        Me.chkUserOnlyMil.Size = New System.Drawing.Size(120, 24)
        Me.chkUserOnlyMil.TabIndex = 3
        Me.chkUserOnlyMil.Text = "Only Military"
        '
        'chkUserOnlyDeadHead
        '
        Me.chkUserOnlyDeadHead.Location = New System.Drawing.Point(0, 48)
        Me.chkUserOnlyDeadHead.Name = "chkUserOnlyDeadHead"
        Me.chkUserOnlyDeadHead.Size = New System.Drawing.Size(128, 24)
        Me.chkUserOnlyDeadHead.TabIndex = 2
        Me.chkUserOnlyDeadHead.Text = "Only Deadhead"
        '
        'chkUserIncDeadHead
        '
        Me.chkUserIncDeadHead.Location = New System.Drawing.Point(0, 24)
        Me.chkUserIncDeadHead.Name = "chkUserIncDeadHead"
        Me.chkUserIncDeadHead.Size = New System.Drawing.Size(144, 24)
        Me.chkUserIncDeadHead.TabIndex = 1
        Me.chkUserIncDeadHead.Text = "Include Deadhead"
        '
        'chkUserIncMil
        '
        Me.chkUserIncMil.Location = New System.Drawing.Point(0, 0)
        Me.chkUserIncMil.Name = "chkUserIncMil"
        Me.chkUserIncMil.Size = New System.Drawing.Size(144, 24)
        Me.chkUserIncMil.TabIndex = 0
        Me.chkUserIncMil.Text = "Include Military Time"
        '
        'dtvUser
        '
        Me.dtvUser.Enabled = False
        Me.dtvUser.ForeColor = System.Drawing.SystemColors.ControlText
        ItemTextBox12.Label = "24 Hours:"
        ItemTextBox12.Name = "In1"
        ItemTextBox12.Text = Nothing
        ItemTextBox12.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox17.Label = "7-Day:"
        ItemTextBox17.Name = "In2"
        ItemTextBox17.Text = Nothing
        ItemTextBox17.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox22.Label = "Month:"
        ItemTextBox22.Name = "In3"
        ItemTextBox22.Text = Nothing
        ItemTextBox22.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox27.Label = "Annual:"
        ItemTextBox27.Name = "In4"
        ItemTextBox27.Text = Nothing
        ItemTextBox27.TextBackColor = System.Drawing.SystemColors.ControlLight
        Me.dtvUser.Items.Add(ItemTextBox12)
        Me.dtvUser.Items.Add(ItemTextBox17)
        Me.dtvUser.Items.Add(ItemTextBox22)
        Me.dtvUser.Items.Add(ItemTextBox27)
        Me.dtvUser.LabelWidth = 53
        Me.dtvUser.Location = New System.Drawing.Point(8, 32)
        Me.dtvUser.Name = "dtvUser"
        Me.dtvUser.Size = New System.Drawing.Size(136, 72)
        Me.dtvUser.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtUser4)
        Me.Panel6.Controls.Add(Me.txtUser3)
        Me.Panel6.Controls.Add(Me.txtUser2)
        Me.Panel6.Controls.Add(Me.txtUser1)
        Me.Panel6.Controls.Add(Me.LinkLabel3)
        Me.Panel6.Location = New System.Drawing.Point(148, 16)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(64, 88)
        Me.Panel6.TabIndex = 6
        '
        'txtUser4
        '
        Me.txtUser4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtUser4.Location = New System.Drawing.Point(0, 64)
        Me.txtUser4.Multiline = True
        Me.txtUser4.Name = "txtUser4"
        Me.txtUser4.ReadOnly = True
        Me.txtUser4.Size = New System.Drawing.Size(53, 16)
        Me.txtUser4.TabIndex = 10
        Me.txtUser4.Text = ""
        '
        'txtUser3
        '
        Me.txtUser3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtUser3.Location = New System.Drawing.Point(0, 48)
        Me.txtUser3.Multiline = True
        Me.txtUser3.Name = "txtUser3"
        Me.txtUser3.ReadOnly = True
        Me.txtUser3.Size = New System.Drawing.Size(53, 16)
        Me.txtUser3.TabIndex = 9
        Me.txtUser3.Text = ""
        '
        'txtUser2
        '
        Me.txtUser2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtUser2.Location = New System.Drawing.Point(0, 32)
        Me.txtUser2.Multiline = True
        Me.txtUser2.Name = "txtUser2"
        Me.txtUser2.ReadOnly = True
        Me.txtUser2.Size = New System.Drawing.Size(53, 16)
        Me.txtUser2.TabIndex = 8
        Me.txtUser2.Text = ""
        '
        'txtUser1
        '
        Me.txtUser1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtUser1.Location = New System.Drawing.Point(0, 16)
        Me.txtUser1.Multiline = True
        Me.txtUser1.Name = "txtUser1"
        Me.txtUser1.ReadOnly = True
        Me.txtUser1.Size = New System.Drawing.Size(53, 16)
        Me.txtUser1.TabIndex = 6
        Me.txtUser1.Text = ""
        '
        'LinkLabel3
        '
        Me.LinkLabel3.Location = New System.Drawing.Point(0, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(64, 23)
        Me.LinkLabel3.TabIndex = 7
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Edit Limits"
        Me.LinkLabel3.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'gbUTC
        '
        Me.gbUTC.Controls.Add(Me.Button1)
        Me.gbUTC.Controls.Add(Me.DateTimePicker1)
        Me.gbUTC.Location = New System.Drawing.Point(16, 272)
        Me.gbUTC.Name = "gbUTC"
        Me.gbUTC.Size = New System.Drawing.Size(200, 56)
        Me.gbUTC.TabIndex = 2
        Me.gbUTC.TabStop = False
        Me.gbUTC.Text = "Base Totals On (UTC)"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LemonChiffon
        Me.Button1.Location = New System.Drawing.Point(152, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Now"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd MMM yy @ HH:mm"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(8, 24)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(136, 20)
        Me.DateTimePicker1.TabIndex = 1
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.Red
        Me.btnUpdate.Location = New System.Drawing.Point(308, 280)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(72, 40)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "Update"
        '
        'tbTotals
        '
        Me.tbTotals.Controls.Add(Me.GroupBox6)
        Me.tbTotals.Controls.Add(Me.GroupBox5)
        Me.tbTotals.Controls.Add(Me.GroupBox4)
        Me.tbTotals.Controls.Add(Me.btnSubTotals)
        Me.tbTotals.Controls.Add(Me.gbSubTotals)
        Me.tbTotals.Controls.Add(Me.gbDates)
        Me.tbTotals.Location = New System.Drawing.Point(4, 22)
        Me.tbTotals.Name = "tbTotals"
        Me.tbTotals.Size = New System.Drawing.Size(688, 329)
        Me.tbTotals.TabIndex = 4
        Me.tbTotals.Text = "Grand Totals"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.MistyRose
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 248)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(200, 72)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Note"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(176, 48)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "* Check the  ""Include All Dates"" box  to include the Ini" & _
        "tial Times from the Utilities Menu"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.txtAcftTotals)
        Me.GroupBox5.Controls.Add(Me.txtSortieTotals)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.txtBlockTotals)
        Me.GroupBox5.Location = New System.Drawing.Point(328, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(248, 104)
        Me.GroupBox5.TabIndex = 12
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Totals"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Flight Time:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Sortie(s):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAcftTotals
        '
        Me.txtAcftTotals.Location = New System.Drawing.Point(80, 16)
        Me.txtAcftTotals.Name = "txtAcftTotals"
        Me.txtAcftTotals.ReadOnly = True
        Me.txtAcftTotals.Size = New System.Drawing.Size(144, 20)
        Me.txtAcftTotals.TabIndex = 7
        Me.txtAcftTotals.Text = ""
        '
        'txtSortieTotals
        '
        Me.txtSortieTotals.Location = New System.Drawing.Point(80, 80)
        Me.txtSortieTotals.Name = "txtSortieTotals"
        Me.txtSortieTotals.ReadOnly = True
        Me.txtSortieTotals.Size = New System.Drawing.Size(144, 20)
        Me.txtSortieTotals.TabIndex = 10
        Me.txtSortieTotals.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 20)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Block Time:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBlockTotals
        '
        Me.txtBlockTotals.Location = New System.Drawing.Point(80, 48)
        Me.txtBlockTotals.Name = "txtBlockTotals"
        Me.txtBlockTotals.ReadOnly = True
        Me.txtBlockTotals.Size = New System.Drawing.Size(144, 20)
        Me.txtBlockTotals.TabIndex = 7
        Me.txtBlockTotals.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.cboType)
        Me.GroupBox4.Controls.Add(Me.cboCmd)
        Me.GroupBox4.Controls.Add(Me.chkCommand)
        Me.GroupBox4.Controls.Add(Me.chkAllAcft)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(296, 64)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filters"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 21)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Aircraft:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 21)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Command:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboType
        '
        Me.cboType.Location = New System.Drawing.Point(80, 16)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(88, 21)
        Me.cboType.TabIndex = 0
        '
        'cboCmd
        '
        Me.cboCmd.Location = New System.Drawing.Point(80, 40)
        Me.cboCmd.Name = "cboCmd"
        Me.cboCmd.Size = New System.Drawing.Size(88, 21)
        Me.cboCmd.TabIndex = 0
        Me.cboCmd.Text = "PIC"
        '
        'chkCommand
        '
        Me.chkCommand.Checked = True
        Me.chkCommand.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCommand.Location = New System.Drawing.Point(176, 40)
        Me.chkCommand.Name = "chkCommand"
        Me.chkCommand.Size = New System.Drawing.Size(112, 21)
        Me.chkCommand.TabIndex = 8
        Me.chkCommand.Text = "Include All Time"
        '
        'chkAllAcft
        '
        Me.chkAllAcft.Location = New System.Drawing.Point(176, 16)
        Me.chkAllAcft.Name = "chkAllAcft"
        Me.chkAllAcft.Size = New System.Drawing.Size(112, 21)
        Me.chkAllAcft.TabIndex = 7
        Me.chkAllAcft.Text = "Include All Aircraft"
        '
        'btnSubTotals
        '
        Me.btnSubTotals.BackColor = System.Drawing.Color.Red
        Me.btnSubTotals.Location = New System.Drawing.Point(96, 176)
        Me.btnSubTotals.Name = "btnSubTotals"
        Me.btnSubTotals.Size = New System.Drawing.Size(72, 40)
        Me.btnSubTotals.TabIndex = 6
        Me.btnSubTotals.Text = "Update"
        '
        'gbSubTotals
        '
        Me.gbSubTotals.Controls.Add(Me.dtvOPR)
        Me.gbSubTotals.Controls.Add(Me.dtv781)
        Me.gbSubTotals.Controls.Add(Me.dtvSubTotals)
        Me.gbSubTotals.Location = New System.Drawing.Point(328, 120)
        Me.gbSubTotals.Name = "gbSubTotals"
        Me.gbSubTotals.Size = New System.Drawing.Size(344, 200)
        Me.gbSubTotals.TabIndex = 3
        Me.gbSubTotals.TabStop = False
        Me.gbSubTotals.Text = "Sub Totals"
        '
        'dtvOPR
        '
        Me.dtvOPR.Enabled = False
        Me.dtvOPR.ForeColor = System.Drawing.SystemColors.ControlText
        ItemTextBox26.Label = "Passengers:"
        ItemTextBox26.Name = "Pax"
        ItemTextBox26.Text = Nothing
        ItemTextBox26.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox35.Label = "Cargo:"
        ItemTextBox35.Name = "Cargo"
        ItemTextBox35.Text = Nothing
        ItemTextBox35.TextBackColor = System.Drawing.SystemColors.ControlLight
        Me.dtvOPR.Items.Add(ItemTextBox26)
        Me.dtvOPR.Items.Add(ItemTextBox35)
        Me.dtvOPR.LabelWidth = 69
        Me.dtvOPR.Location = New System.Drawing.Point(176, 144)
        Me.dtvOPR.Name = "dtvOPR"
        Me.dtvOPR.Size = New System.Drawing.Size(152, 40)
        Me.dtvOPR.TabIndex = 2
        '
        'dtv781
        '
        Me.dtv781.Enabled = False
        Me.dtv781.ForeColor = System.Drawing.SystemColors.ControlText
        ItemTextBox28.Label = "Primary:"
        ItemTextBox28.Name = "Primary"
        ItemTextBox28.Text = Nothing
        ItemTextBox28.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox29.Label = "Secondary:"
        ItemTextBox29.Name = "Secondary"
        ItemTextBox29.Text = Nothing
        ItemTextBox29.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox30.Label = "Instructor:"
        ItemTextBox30.Name = "Instructor"
        ItemTextBox30.Text = Nothing
        ItemTextBox30.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox36.Label = "Evaluator:"
        ItemTextBox36.Name = "Evaluator"
        ItemTextBox36.Text = Nothing
        ItemTextBox36.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox37.Label = "Other:"
        ItemTextBox37.Name = "Other"
        ItemTextBox37.Text = Nothing
        ItemTextBox37.TextBackColor = System.Drawing.SystemColors.ControlLight
        Me.dtv781.Items.Add(ItemTextBox28)
        Me.dtv781.Items.Add(ItemTextBox29)
        Me.dtv781.Items.Add(ItemTextBox30)
        Me.dtv781.Items.Add(ItemTextBox36)
        Me.dtv781.Items.Add(ItemTextBox37)
        Me.dtv781.LabelWidth = 69
        Me.dtv781.Location = New System.Drawing.Point(176, 16)
        Me.dtv781.Name = "dtv781"
        Me.dtv781.Size = New System.Drawing.Size(152, 88)
        Me.dtv781.TabIndex = 1
        '
        'dtvSubTotals
        '
        Me.dtvSubTotals.Enabled = False
        Me.dtvSubTotals.ForeColor = System.Drawing.SystemColors.ControlText
        ItemTextBox13.Label = "Night:"
        ItemTextBox13.Name = "Night"
        ItemTextBox13.Text = Nothing
        ItemTextBox13.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox14.Label = "IFR:"
        ItemTextBox14.Name = "IFR"
        ItemTextBox14.Text = Nothing
        ItemTextBox14.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox20.Label = "X-Country:"
        ItemTextBox20.Name = "C1"
        ItemTextBox20.Text = Nothing
        ItemTextBox20.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox25.Label = "Solo:"
        ItemTextBox25.Name = "C2"
        ItemTextBox25.Text = Nothing
        ItemTextBox25.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox38.Label = "Dual Rec'vd:"
        ItemTextBox38.Name = "C3"
        ItemTextBox38.Text = Nothing
        ItemTextBox38.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox39.Label = "Sim IFR:"
        ItemTextBox39.Name = "C4"
        ItemTextBox39.Text = Nothing
        ItemTextBox39.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox15.Label = "Formation:"
        ItemTextBox15.Name = "C5"
        ItemTextBox15.Text = Nothing
        ItemTextBox15.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox18.Label = "Simulator:"
        ItemTextBox18.Name = "C6"
        ItemTextBox18.Text = Nothing
        ItemTextBox18.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox19.Label = "Custom 1:"
        ItemTextBox19.Name = "C7"
        ItemTextBox19.Text = Nothing
        ItemTextBox19.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox23.Label = "Custom 2:"
        ItemTextBox23.Name = "C8"
        ItemTextBox23.Text = Nothing
        ItemTextBox23.TextBackColor = System.Drawing.SystemColors.ControlLight
        Me.dtvSubTotals.Items.Add(ItemTextBox13)
        Me.dtvSubTotals.Items.Add(ItemTextBox14)
        Me.dtvSubTotals.Items.Add(ItemTextBox20)
        Me.dtvSubTotals.Items.Add(ItemTextBox25)
        Me.dtvSubTotals.Items.Add(ItemTextBox38)
        Me.dtvSubTotals.Items.Add(ItemTextBox39)
        Me.dtvSubTotals.Items.Add(ItemTextBox15)
        Me.dtvSubTotals.Items.Add(ItemTextBox18)
        Me.dtvSubTotals.Items.Add(ItemTextBox19)
        Me.dtvSubTotals.Items.Add(ItemTextBox23)
        Me.dtvSubTotals.LabelWidth = 68
        Me.dtvSubTotals.Location = New System.Drawing.Point(8, 16)
        Me.dtvSubTotals.Name = "dtvSubTotals"
        Me.dtvSubTotals.Size = New System.Drawing.Size(152, 168)
        Me.dtvSubTotals.TabIndex = 0
        '
        'gbDates
        '
        Me.gbDates.Controls.Add(Me.chkIncDates)
        Me.gbDates.Controls.Add(Me.dtpFrom)
        Me.gbDates.Controls.Add(Me.dtpTo)
        Me.gbDates.Controls.Add(Me.Label5)
        Me.gbDates.Controls.Add(Me.Label6)
        Me.gbDates.Location = New System.Drawing.Point(8, 88)
        Me.gbDates.Name = "gbDates"
        Me.gbDates.Size = New System.Drawing.Size(296, 64)
        Me.gbDates.TabIndex = 2
        Me.gbDates.TabStop = False
        Me.gbDates.Text = "Calculate Totals Between Dates"
        '
        'chkIncDates
        '
        Me.chkIncDates.Checked = True
        Me.chkIncDates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncDates.Location = New System.Drawing.Point(176, 24)
        Me.chkIncDates.Name = "chkIncDates"
        Me.chkIncDates.Size = New System.Drawing.Size(112, 24)
        Me.chkIncDates.TabIndex = 3
        Me.chkIncDates.Text = "Include All Dates*"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd MMM yy"
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(80, 16)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(88, 20)
        Me.dtpFrom.TabIndex = 1
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd MMM yy"
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(80, 40)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(88, 20)
        Me.dtpTo.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 20)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "From:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 20)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "To:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbATP
        '
        Me.tbATP.Controls.Add(Me.Button2)
        Me.tbATP.Controls.Add(Me.Panel1)
        Me.tbATP.Location = New System.Drawing.Point(4, 22)
        Me.tbATP.Name = "tbATP"
        Me.tbATP.Size = New System.Drawing.Size(688, 329)
        Me.tbATP.TabIndex = 1
        Me.tbATP.Text = "ATP"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(308, 272)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 40)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Update"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dtvATP)
        Me.Panel1.Controls.Add(Me.dtvATPRemaing)
        Me.Panel1.Location = New System.Drawing.Point(176, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(336, 176)
        Me.Panel1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(248, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Remaining"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(176, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Required"
        '
        'dtvATP
        '
        Me.dtvATP.Border = True
        Me.dtvATP.Enabled = False
        Me.dtvATP.ForeColor = System.Drawing.SystemColors.ControlText
        ItemTextBox2.Label = "PIC:"
        ItemTextBox2.Name = "PIC"
        ItemTextBox2.Text = Nothing
        ItemTextBox2.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox3.Label = "PIC X-Country:"
        ItemTextBox3.Name = "PICXC"
        ItemTextBox3.Text = Nothing
        ItemTextBox3.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox4.Label = "PIC Night:"
        ItemTextBox4.Name = "PICNight"
        ItemTextBox4.Text = Nothing
        ItemTextBox4.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox31.Label = "X-Country:"
        ItemTextBox31.Name = "XC"
        ItemTextBox31.Text = Nothing
        ItemTextBox31.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox32.Label = "Night:"
        ItemTextBox32.Name = "Night"
        ItemTextBox32.Text = Nothing
        ItemTextBox32.TextBackColor = System.Drawing.SystemColors.ControlLight
        ItemTextBox33.Label = "Instrument:"
        ItemTextBox33.Name = "Instrument"
        ItemTextBox33.Text = Nothing
        ItemTextBox33.TextBackColor = System.Drawing.SystemColors.ControlLight
        Item1.Height = 3
        Item1.LabelBackColor = System.Drawing.Color.Gray
        Item1.Text = Nothing
        Item1.TextBackColor = System.Drawing.Color.Gray
        ItemTextBox5.Label = "Total Time"
        ItemTextBox5.LabelBackColor = System.Drawing.Color.PowderBlue
        ItemTextBox5.Name = "Total"
        ItemTextBox5.Text = Nothing
        ItemTextBox5.TextBackColor = System.Drawing.Color.PowderBlue
        Me.dtvATP.Items.Add(ItemTextBox2)
        Me.dtvATP.Items.Add(ItemTextBox3)
        Me.dtvATP.Items.Add(ItemTextBox4)
        Me.dtvATP.Items.Add(ItemTextBox31)
        Me.dtvATP.Items.Add(ItemTextBox32)
        Me.dtvATP.Items.Add(ItemTextBox33)
        Me.dtvATP.Items.Add(Item1)
        Me.dtvATP.Items.Add(ItemTextBox5)
        Me.dtvATP.LabelWidth = 81
        Me.dtvATP.Location = New System.Drawing.Point(8, 40)
        Me.dtvATP.Name = "dtvATP"
        Me.dtvATP.Size = New System.Drawing.Size(168, 120)
        Me.dtvATP.TabIndex = 4
        '
        'dtvATPRemaing
        '
        Me.dtvATPRemaing.Border = True
        Me.dtvATPRemaing.Enabled = False
        Me.dtvATPRemaing.ForeColor = System.Drawing.SystemColors.ControlText
        ItemTextBox1.Label = "250 Hours"
        ItemTextBox1.LabelAlignment = System.Windows.Forms.HorizontalAlignment.Left
        ItemTextBox1.Name = "PIC"
        ItemTextBox1.Text = Nothing
        ItemTextBox1.TextBackColor = System.Drawing.Color.Gold
        ItemTextBox24.Label = "100 Hours"
        ItemTextBox24.LabelAlignment = System.Windows.Forms.HorizontalAlignment.Left
        ItemTextBox24.Name = "PICXC"
        ItemTextBox24.Text = Nothing
        ItemTextBox24.TextBackColor = System.Drawing.Color.Gold
        ItemTextBox34.Label = "25 Hours"
        ItemTextBox34.LabelAlignment = System.Windows.Forms.HorizontalAlignment.Left
        ItemTextBox34.Name = "PICNight"
        ItemTextBox34.Text = Nothing
        ItemTextBox34.TextBackColor = System.Drawing.Color.Gold
        ItemTextBox40.Label = "500 Hours"
        ItemTextBox40.LabelAlignment = System.Windows.Forms.HorizontalAlignment.Left
        ItemTextBox40.Name = "XC"
        ItemTextBox40.Text = Nothing
        ItemTextBox40.TextBackColor = System.Drawing.Color.Gold
        ItemTextBox41.Label = "100 Hours"
        ItemTextBox41.LabelAlignment = System.Windows.Forms.HorizontalAlignment.Left
        ItemTextBox41.Name = "Night"
        ItemTextBox41.Text = Nothing
        ItemTextBox41.TextBackColor = System.Drawing.Color.Gold
        ItemTextBox42.Label = "75 Hours"
        ItemTextBox42.LabelAlignment = System.Windows.Forms.HorizontalAlignment.Left
        ItemTextBox42.Name = "Instrument"
        ItemTextBox42.Text = Nothing
        ItemTextBox42.TextBackColor = System.Drawing.Color.Gold
        Item2.Height = 3
        Item2.LabelBackColor = System.Drawing.Color.Gray
        Item2.Text = Nothing
        Item2.TextBackColor = System.Drawing.Color.Gray
        ItemTextBox43.Label = "1,500 Hours"
        ItemTextBox43.LabelAlignment = System.Windows.Forms.HorizontalAlignment.Left
        ItemTextBox43.LabelBackColor = System.Drawing.Color.PowderBlue
        ItemTextBox43.Name = "Total"
        ItemTextBox43.Text = Nothing
        ItemTextBox43.TextBackColor = System.Drawing.Color.Gold
        Me.dtvATPRemaing.Items.Add(ItemTextBox1)
        Me.dtvATPRemaing.Items.Add(ItemTextBox24)
        Me.dtvATPRemaing.Items.Add(ItemTextBox34)
        Me.dtvATPRemaing.Items.Add(ItemTextBox40)
        Me.dtvATPRemaing.Items.Add(ItemTextBox41)
        Me.dtvATPRemaing.Items.Add(ItemTextBox42)
        Me.dtvATPRemaing.Items.Add(Item2)
        Me.dtvATPRemaing.Items.Add(ItemTextBox43)
        Me.dtvATPRemaing.LabelWidth = 64
        Me.dtvATPRemaing.Location = New System.Drawing.Point(176, 40)
        Me.dtvATPRemaing.Name = "dtvATPRemaing"
        Me.dtvATPRemaing.Size = New System.Drawing.Size(168, 120)
        Me.dtvATPRemaing.TabIndex = 5
        '
        'frmTotals
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(692, 356)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTotals"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Totals"
        Me.TabControl1.ResumeLayout(False)
        Me.tbLimits.ResumeLayout(False)
        Me.pnlLimits.ResumeLayout(False)
        CType(Me.udLimits4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLimits3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLimits2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLimits1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRuleEdit.ResumeLayout(False)
        CType(Me.udPNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPeriodInfo.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.gb121.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.gbMil.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.gbUser.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.gbUTC.ResumeLayout(False)
        Me.tbTotals.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.gbSubTotals.ResumeLayout(False)
        Me.gbDates.ResumeLayout(False)
        Me.tbATP.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
