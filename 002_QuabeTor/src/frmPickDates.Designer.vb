<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPickDates
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents MonthCalendar2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoPrint As System.Windows.Forms.RadioButton
    Friend WithEvents rdoExport As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents optAnnualSum As System.Windows.Forms.RadioButton
    Friend WithEvents optLogBook As System.Windows.Forms.RadioButton
    Friend WithEvents optPaxCargo As System.Windows.Forms.RadioButton
    Friend WithEvents optATP As System.Windows.Forms.RadioButton
    Friend WithEvents optJetBlue As System.Windows.Forms.RadioButton
    Friend WithEvents optSouthWest As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents optDelta As System.Windows.Forms.RadioButton
    Friend WithEvents optAmerican As System.Windows.Forms.RadioButton
    Friend WithEvents optNorthWest As System.Windows.Forms.RadioButton
    Friend WithEvents optContinental As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents cboCmd As System.Windows.Forms.ComboBox
    Friend WithEvents chkCommand As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllAcft As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.MonthCalendar2 = New System.Windows.Forms.MonthCalendar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.rdoExport = New System.Windows.Forms.RadioButton
        Me.rdoPrint = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.optDelta = New System.Windows.Forms.RadioButton
        Me.optNorthWest = New System.Windows.Forms.RadioButton
        Me.optAnnualSum = New System.Windows.Forms.RadioButton
        Me.optLogBook = New System.Windows.Forms.RadioButton
        Me.optPaxCargo = New System.Windows.Forms.RadioButton
        Me.optATP = New System.Windows.Forms.RadioButton
        Me.optJetBlue = New System.Windows.Forms.RadioButton
        Me.optSouthWest = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.optAmerican = New System.Windows.Forms.RadioButton
        Me.optContinental = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.cboCmd = New System.Windows.Forms.ComboBox
        Me.chkCommand = New System.Windows.Forms.CheckBox
        Me.chkAllAcft = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.BoldedDates = New Date() {New Date(2003, 9, 8, 0, 0, 0, 0)}
        Me.MonthCalendar1.Location = New System.Drawing.Point(16, 24)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.MonthCalendar1, "Beginning date of the report")
        '
        'MonthCalendar2
        '
        Me.MonthCalendar2.Location = New System.Drawing.Point(248, 24)
        Me.MonthCalendar2.Name = "MonthCalendar2"
        Me.MonthCalendar2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.MonthCalendar2, "End date of the report")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Start Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(248, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "End Date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(16, 192)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(144, 24)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "Include Initial Totals"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Check this box if you want to include the initial flight times. ")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(376, 408)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Make Report"
        '
        'rdoExport
        '
        Me.rdoExport.Location = New System.Drawing.Point(120, 16)
        Me.rdoExport.Name = "rdoExport"
        Me.rdoExport.Size = New System.Drawing.Size(96, 24)
        Me.rdoExport.TabIndex = 1
        Me.rdoExport.Text = "Export"
        Me.ToolTip1.SetToolTip(Me.rdoExport, "This option makes a report suited for importing into a spreadsheet")
        '
        'rdoPrint
        '
        Me.rdoPrint.Location = New System.Drawing.Point(8, 16)
        Me.rdoPrint.Name = "rdoPrint"
        Me.rdoPrint.Size = New System.Drawing.Size(96, 24)
        Me.rdoPrint.TabIndex = 0
        Me.rdoPrint.Text = "Print"
        Me.ToolTip1.SetToolTip(Me.rdoPrint, "This option makes a report suited for printing")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 224)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 72)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Date Options"
        '
        'ComboBox2
        '
        Me.ComboBox2.Items.AddRange(New Object() {"Day(s)", "Week(s)", "Month(s)", "Quarter(s)", "Half(s)"})
        Me.ComboBox2.Location = New System.Drawing.Point(184, 40)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(68, 21)
        Me.ComboBox2.TabIndex = 5
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"+", "-"})
        Me.ComboBox1.Location = New System.Drawing.Point(96, 40)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(38, 21)
        Me.ComboBox1.TabIndex = 4
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(176, 24)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.Text = "Include all logbook entries"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(140, 40)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown1.TabIndex = 2
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(96, 24)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Use Start Date"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(376, 440)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Cancel"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(152, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 24)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Days Between Selected Dates"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(312, 192)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(64, 20)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoExport)
        Me.GroupBox2.Controls.Add(Me.rdoPrint)
        Me.GroupBox2.Location = New System.Drawing.Point(288, 224)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(216, 48)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Optimize Report for:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.optDelta)
        Me.GroupBox3.Controls.Add(Me.optNorthWest)
        Me.GroupBox3.Controls.Add(Me.optAnnualSum)
        Me.GroupBox3.Controls.Add(Me.optLogBook)
        Me.GroupBox3.Controls.Add(Me.optPaxCargo)
        Me.GroupBox3.Controls.Add(Me.optATP)
        Me.GroupBox3.Controls.Add(Me.optJetBlue)
        Me.GroupBox3.Controls.Add(Me.optSouthWest)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.optAmerican)
        Me.GroupBox3.Controls.Add(Me.optContinental)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 360)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(344, 120)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Report Type"
        '
        'optDelta
        '
        Me.optDelta.Location = New System.Drawing.Point(248, 16)
        Me.optDelta.Name = "optDelta"
        Me.optDelta.Size = New System.Drawing.Size(72, 24)
        Me.optDelta.TabIndex = 8
        Me.optDelta.Text = "Delta*"
        Me.optDelta.Visible = False
        '
        'optNorthWest
        '
        Me.optNorthWest.Location = New System.Drawing.Point(248, 64)
        Me.optNorthWest.Name = "optNorthWest"
        Me.optNorthWest.Size = New System.Drawing.Size(80, 24)
        Me.optNorthWest.TabIndex = 10
        Me.optNorthWest.Text = "NorthWest*"
        Me.optNorthWest.Visible = False
        '
        'optAnnualSum
        '
        Me.optAnnualSum.Location = New System.Drawing.Point(8, 40)
        Me.optAnnualSum.Name = "optAnnualSum"
        Me.optAnnualSum.Size = New System.Drawing.Size(112, 24)
        Me.optAnnualSum.TabIndex = 2
        Me.optAnnualSum.Text = "Annual Summary"
        Me.optAnnualSum.Visible = False
        '
        'optLogBook
        '
        Me.optLogBook.Location = New System.Drawing.Point(8, 16)
        Me.optLogBook.Name = "optLogBook"
        Me.optLogBook.TabIndex = 0
        Me.optLogBook.Text = "Log Book"
        '
        'optPaxCargo
        '
        Me.optPaxCargo.Location = New System.Drawing.Point(8, 64)
        Me.optPaxCargo.Name = "optPaxCargo"
        Me.optPaxCargo.Size = New System.Drawing.Size(128, 24)
        Me.optPaxCargo.TabIndex = 3
        Me.optPaxCargo.Text = "Pax/Cargo Summary"
        Me.optPaxCargo.Visible = False
        '
        'optATP
        '
        Me.optATP.Location = New System.Drawing.Point(152, 16)
        Me.optATP.Name = "optATP"
        Me.optATP.Size = New System.Drawing.Size(72, 24)
        Me.optATP.TabIndex = 4
        Me.optATP.Text = "ATP"
        Me.optATP.Visible = False
        '
        'optJetBlue
        '
        Me.optJetBlue.Location = New System.Drawing.Point(152, 64)
        Me.optJetBlue.Name = "optJetBlue"
        Me.optJetBlue.Size = New System.Drawing.Size(72, 24)
        Me.optJetBlue.TabIndex = 6
        Me.optJetBlue.Text = "Jet Blue*"
        Me.optJetBlue.Visible = False
        '
        'optSouthWest
        '
        Me.optSouthWest.Location = New System.Drawing.Point(152, 88)
        Me.optSouthWest.Name = "optSouthWest"
        Me.optSouthWest.Size = New System.Drawing.Size(96, 24)
        Me.optSouthWest.TabIndex = 7
        Me.optSouthWest.Text = "South West*"
        Me.optSouthWest.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(152, 40)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(72, 24)
        Me.RadioButton1.TabIndex = 5
        Me.RadioButton1.Text = "United*"
        Me.RadioButton1.Visible = False
        '
        'optAmerican
        '
        Me.optAmerican.Location = New System.Drawing.Point(248, 40)
        Me.optAmerican.Name = "optAmerican"
        Me.optAmerican.Size = New System.Drawing.Size(80, 24)
        Me.optAmerican.TabIndex = 9
        Me.optAmerican.Text = "American*"
        Me.optAmerican.Visible = False
        '
        'optContinental
        '
        Me.optContinental.Location = New System.Drawing.Point(248, 88)
        Me.optContinental.Name = "optContinental"
        Me.optContinental.Size = New System.Drawing.Size(88, 24)
        Me.optContinental.TabIndex = 11
        Me.optContinental.Text = "Continental*"
        Me.optContinental.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkAllAcft)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.cboType)
        Me.GroupBox4.Controls.Add(Me.cboCmd)
        Me.GroupBox4.Controls.Add(Me.chkCommand)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 296)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(304, 64)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filters"
        Me.GroupBox4.Visible = False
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
        Me.cboType.Text = "C-5"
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
        Me.chkAllAcft.Size = New System.Drawing.Size(120, 21)
        Me.chkAllAcft.TabIndex = 7
        Me.chkAllAcft.Text = "Include All Aircraft"
        '
        'frmPickDates
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 486)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MonthCalendar2)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPickDates"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Report Options"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
