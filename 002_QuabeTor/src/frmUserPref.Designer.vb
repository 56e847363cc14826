<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmUserPref
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDefAcft As System.Windows.Forms.ComboBox
    Friend WithEvents chkToIsFrom As System.Windows.Forms.CheckBox
    Friend WithEvents chkSIC As System.Windows.Forms.CheckBox
    Friend WithEvents chkPIC As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseLastCrew As System.Windows.Forms.CheckBox
    Friend WithEvents chkDefAcft As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Option6 As System.Windows.Forms.RadioButton
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cboService As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboPrimaryUse As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboTimeInStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rdoUTC As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLocal As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCustom As System.Windows.Forms.RadioButton
    Friend WithEvents udOffset As System.Windows.Forms.NumericUpDown
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUserPref))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cboDefAcft = New System.Windows.Forms.ComboBox
        Me.chkToIsFrom = New System.Windows.Forms.CheckBox
        Me.chkSIC = New System.Windows.Forms.CheckBox
        Me.chkPIC = New System.Windows.Forms.CheckBox
        Me.chkUseLastCrew = New System.Windows.Forms.CheckBox
        Me.chkDefAcft = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.udOffset = New System.Windows.Forms.NumericUpDown
        Me.rdoUTC = New System.Windows.Forms.RadioButton
        Me.rdoLocal = New System.Windows.Forms.RadioButton
        Me.rdoCustom = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Option6 = New System.Windows.Forms.RadioButton
        Me.Option5 = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Option4 = New System.Windows.Forms.RadioButton
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboTimeInStyle = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cboService = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cboPrimaryUse = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.udOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(320, 312)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(312, 286)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Records"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cboDefAcft)
        Me.GroupBox4.Controls.Add(Me.chkToIsFrom)
        Me.GroupBox4.Controls.Add(Me.chkSIC)
        Me.GroupBox4.Controls.Add(Me.chkPIC)
        Me.GroupBox4.Controls.Add(Me.chkUseLastCrew)
        Me.GroupBox4.Controls.Add(Me.chkDefAcft)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(0, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(288, 152)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "New Record Defaults"
        '
        'cboDefAcft
        '
        Me.cboDefAcft.DisplayMember = "AcftName"
        Me.cboDefAcft.Location = New System.Drawing.Point(176, 24)
        Me.cboDefAcft.Name = "cboDefAcft"
        Me.cboDefAcft.Size = New System.Drawing.Size(77, 21)
        Me.cboDefAcft.TabIndex = 5
        Me.cboDefAcft.ValueMember = "AcftTypeID"
        '
        'chkToIsFrom
        '
        Me.chkToIsFrom.Location = New System.Drawing.Point(8, 120)
        Me.chkToIsFrom.Name = "chkToIsFrom"
        Me.chkToIsFrom.Size = New System.Drawing.Size(168, 24)
        Me.chkToIsFrom.TabIndex = 4
        Me.chkToIsFrom.Text = "Last ""To"" is next ""From"""
        Me.chkToIsFrom.Visible = False
        '
        'chkSIC
        '
        Me.chkSIC.Location = New System.Drawing.Point(8, 96)
        Me.chkSIC.Name = "chkSIC"
        Me.chkSIC.Size = New System.Drawing.Size(168, 24)
        Me.chkSIC.TabIndex = 3
        Me.chkSIC.Text = "Second In Command (SIC)"
        '
        'chkPIC
        '
        Me.chkPIC.Location = New System.Drawing.Point(8, 72)
        Me.chkPIC.Name = "chkPIC"
        Me.chkPIC.Size = New System.Drawing.Size(168, 24)
        Me.chkPIC.TabIndex = 2
        Me.chkPIC.Text = "Pilot In Command (PIC)"
        '
        'chkUseLastCrew
        '
        Me.chkUseLastCrew.Location = New System.Drawing.Point(8, 48)
        Me.chkUseLastCrew.Name = "chkUseLastCrew"
        Me.chkUseLastCrew.Size = New System.Drawing.Size(168, 24)
        Me.chkUseLastCrew.TabIndex = 1
        Me.chkUseLastCrew.Text = "Use Last Crew"
        '
        'chkDefAcft
        '
        Me.chkDefAcft.Checked = True
        Me.chkDefAcft.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDefAcft.Location = New System.Drawing.Point(8, 24)
        Me.chkDefAcft.Name = "chkDefAcft"
        Me.chkDefAcft.Size = New System.Drawing.Size(168, 24)
        Me.chkDefAcft.TabIndex = 0
        Me.chkDefAcft.Text = "Use Default Aircraft"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(312, 286)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Times"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.udOffset)
        Me.GroupBox6.Controls.Add(Me.rdoUTC)
        Me.GroupBox6.Controls.Add(Me.rdoLocal)
        Me.GroupBox6.Controls.Add(Me.rdoCustom)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 160)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(288, 120)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Time Base"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(179, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Offset from UTC"
        '
        'udOffset
        '
        Me.udOffset.DecimalPlaces = 1
        Me.udOffset.Enabled = False
        Me.udOffset.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.udOffset.Location = New System.Drawing.Point(128, 72)
        Me.udOffset.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.udOffset.Minimum = New Decimal(New Integer() {12, 0, 0, -2147483648})
        Me.udOffset.Name = "udOffset"
        Me.udOffset.Size = New System.Drawing.Size(48, 20)
        Me.udOffset.TabIndex = 1
        '
        'rdoUTC
        '
        Me.rdoUTC.Location = New System.Drawing.Point(8, 48)
        Me.rdoUTC.Name = "rdoUTC"
        Me.rdoUTC.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rdoUTC.TabIndex = 0
        Me.rdoUTC.Text = "Local"
        Me.rdoUTC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'rdoLocal
        '
        Me.rdoLocal.Location = New System.Drawing.Point(8, 24)
        Me.rdoLocal.Name = "rdoLocal"
        Me.rdoLocal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rdoLocal.TabIndex = 0
        Me.rdoLocal.Text = "UTC"
        Me.rdoLocal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'rdoCustom
        '
        Me.rdoCustom.Location = New System.Drawing.Point(8, 72)
        Me.rdoCustom.Name = "rdoCustom"
        Me.rdoCustom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rdoCustom.TabIndex = 0
        Me.rdoCustom.Text = "Custom"
        Me.rdoCustom.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Panel3)
        Me.GroupBox5.Controls.Add(Me.Panel2)
        Me.GroupBox5.Controls.Add(Me.Panel1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(288, 136)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Time Display Preferences"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Subcategories"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Block"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(136, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "hh:mm         h.m"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Option6)
        Me.Panel3.Controls.Add(Me.Option5)
        Me.Panel3.Location = New System.Drawing.Point(128, 104)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(88, 24)
        Me.Panel3.TabIndex = 2
        '
        'Option6
        '
        Me.Option6.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Option6.Location = New System.Drawing.Point(64, 0)
        Me.Option6.Name = "Option6"
        Me.Option6.Size = New System.Drawing.Size(24, 24)
        Me.Option6.TabIndex = 1
        '
        'Option5
        '
        Me.Option5.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Option5.Location = New System.Drawing.Point(8, 0)
        Me.Option5.Name = "Option5"
        Me.Option5.Size = New System.Drawing.Size(24, 24)
        Me.Option5.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Option4)
        Me.Panel2.Controls.Add(Me.Option3)
        Me.Panel2.Location = New System.Drawing.Point(128, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(88, 24)
        Me.Panel2.TabIndex = 1
        '
        'Option4
        '
        Me.Option4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Option4.Location = New System.Drawing.Point(64, 0)
        Me.Option4.Name = "Option4"
        Me.Option4.Size = New System.Drawing.Size(24, 24)
        Me.Option4.TabIndex = 1
        '
        'Option3
        '
        Me.Option3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Option3.Location = New System.Drawing.Point(8, 0)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(24, 24)
        Me.Option3.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Option2)
        Me.Panel1.Controls.Add(Me.Option1)
        Me.Panel1.Location = New System.Drawing.Point(128, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(88, 24)
        Me.Panel1.TabIndex = 0
        '
        'Option2
        '
        Me.Option2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Option2.Location = New System.Drawing.Point(64, 0)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(24, 24)
        Me.Option2.TabIndex = 1
        '
        'Option1
        '
        Me.Option1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Option1.Location = New System.Drawing.Point(8, 0)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(24, 24)
        Me.Option1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Flight"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(312, 286)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Rules"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboTimeInStyle)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(0, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 136)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Preferences"
        '
        'cboTimeInStyle
        '
        Me.cboTimeInStyle.Items.AddRange(New Object() {"Out, Off, On, In", "Out, In", "Direct Block"})
        Me.cboTimeInStyle.Location = New System.Drawing.Point(16, 88)
        Me.cboTimeInStyle.Name = "cboTimeInStyle"
        Me.cboTimeInStyle.Size = New System.Drawing.Size(184, 21)
        Me.cboTimeInStyle.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Time Input Style"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cboService)
        Me.GroupBox3.Location = New System.Drawing.Point(144, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(144, 40)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Service Rounding Rules"
        '
        'cboService
        '
        Me.cboService.Items.AddRange(New Object() {"U.S. Air Force", "U.S. Army"})
        Me.cboService.Location = New System.Drawing.Point(8, 16)
        Me.cboService.Name = "cboService"
        Me.cboService.Size = New System.Drawing.Size(120, 21)
        Me.cboService.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboPrimaryUse)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(112, 40)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Primary Use"
        '
        'cboPrimaryUse
        '
        Me.cboPrimaryUse.Items.AddRange(New Object() {"US Military", "FAR 121", "User"})
        Me.cboPrimaryUse.Location = New System.Drawing.Point(8, 16)
        Me.cboPrimaryUse.Name = "cboPrimaryUse"
        Me.cboPrimaryUse.Size = New System.Drawing.Size(88, 21)
        Me.cboPrimaryUse.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(120, 328)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Save"
        '
        'frmUserPref
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 366)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserPref"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NORTENEX Preferences"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.udOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
