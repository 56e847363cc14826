Option Strict Off
Option Explicit On
Imports System.data.oledb
Imports QuabeTor.CPrint
Imports DetailView
Imports TbTimePicker
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.TextBox8.TabIndex = 7
        Me.TextBox8.Text = "TextBox8"
        Me.TextBox8.WordWrap = False
        Me.TextBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox7.Location = New System.Drawing.Point(0, 144)
        Me.TextBox7.MaxLength = 11
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7.TabIndex = 6
        Me.TextBox7.Text = "TextBox7"
        Me.TextBox7.WordWrap = False
        Me.TextBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox6.Location = New System.Drawing.Point(0, 120)
        Me.TextBox6.MaxLength = 11
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6.TabIndex = 5
        Me.TextBox6.Text = "TextBox6"
        Me.TextBox6.WordWrap = False
        Me.TextBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.Location = New System.Drawing.Point(0, 96)
        Me.TextBox5.MaxLength = 11
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5.TabIndex = 4
        Me.TextBox5.Text = "TextBox5"
        Me.TextBox5.WordWrap = False
        Me.TextBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox4.Location = New System.Drawing.Point(0, 72)
        Me.TextBox4.MaxLength = 11
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = "TextBox4"
        Me.TextBox4.WordWrap = False
        Me.TextBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.Location = New System.Drawing.Point(0, 48)
        Me.TextBox3.MaxLength = 11
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "TextBox3"
        Me.TextBox3.WordWrap = False
        Me.TextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.Location = New System.Drawing.Point(0, 24)
        Me.TextBox2.MaxLength = 11
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = "TextBox2"
        Me.TextBox2.WordWrap = False
        Me.btnRestoreAux.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestoreAux.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnRestoreAux.Location = New System.Drawing.Point(592, 352)
        Me.btnRestoreAux.Name = "btnRestoreAux"
        Me.btnRestoreAux.Size = New System.Drawing.Size(144, 24)
        Me.btnRestoreAux.TabIndex = 47
        Me.btnRestoreAux.Text = "Restore Default Names"
        Me.btnRestoreAux.Visible = False
        Me.StatusBar1.Location = New System.Drawing.Point(0, 542)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(792, 24)
        Me.StatusBar1.TabIndex = 48
        Me.StatusBar1.Text = "StatusBar1"
        Me.ErrorProvider1.ContainerControl = Me
        Me.ToolBar2.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ToolBar2.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnOpen, Me.btnPrint, Me.sep1, Me.btnCut, Me.btnCopy, Me.btnPaste, Me.ToolBarButton3, Me.btnTotals, Me.btnSearch, Me.btnCrewDuty})
        Me.ToolBar2.CausesValidation = False
        Me.ToolBar2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ToolBar2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolBar2.DropDownArrows = True
        Me.ToolBar2.ImageList = Me.ImageList1
        Me.ToolBar2.Location = New System.Drawing.Point(0, 4)
        Me.ToolBar2.Name = "ToolBar2"
        Me.ToolBar2.ShowToolTips = True
        Me.ToolBar2.Size = New System.Drawing.Size(208, 30)
        Me.ToolBar2.TabIndex = 54
        Me.btnOpen.ImageIndex = 10
        Me.btnOpen.ToolTipText = "Set Path To Database"
        Me.btnPrint.ImageIndex = 12
        Me.btnPrint.ToolTipText = "Print"
        Me.sep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.btnCut.ImageIndex = 7
        Me.btnCut.ToolTipText = "Cut"
        Me.btnCopy.ImageIndex = 8
        Me.btnCopy.ToolTipText = "Copy"
        Me.btnPaste.ImageIndex = 9
        Me.btnPaste.ToolTipText = "Paste"
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.btnTotals.ImageIndex = 20
        Me.btnTotals.ToolTipText = "Display Totals Screen"
        Me.btnSearch.ImageIndex = 14
        Me.btnSearch.ToolTipText = "Seach for information in the Database"
        Me.btnCrewDuty.ImageIndex = 21
        Me.btnCrewDuty.ToolTipText = "Crew Duty Calculator"
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(496, 350)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 194)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 55
        Me.PictureBox1.TabStop = False
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Location = New System.Drawing.Point(680, 384)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(104, 144)
        Me.Panel1.TabIndex = 56
        Me.DsTotals1.DataSetName = "dsTotals"
        Me.DsTotals1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.Label1.Location = New System.Drawing.Point(215, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 16)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Duty Day"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Timer2.Interval = 1000
        Me.lblTime.Location = New System.Drawing.Point(296, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(77, 16)
        Me.lblTime.TabIndex = 59
        Me.lblTime.Text = "Time"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtUTC.Enabled = False
        Me.txtUTC.Location = New System.Drawing.Point(296, 16)
        Me.txtUTC.Name = "txtUTC"
        Me.txtUTC.Size = New System.Drawing.Size(77, 20)
        Me.txtUTC.TabIndex = 60
        Me.txtUTC.Text = ""
        Me.txtUTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtUTC, "Current UTC")
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.txtUTC)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.tbtCrewDay)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnRestoreAux)
        Me.Controls.Add(Me.cmdEditFlightTimeInfo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ToolBar2)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.pnlButtonName)
        Me.Controls.Add(Me.pnlAux)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cboSeat)
        Me.Controls.Add(Me.txtEventID)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 20)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmMain"
        Me.Text = "NORTENEX DeskLog"
        Me.pnlMain.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.objdsNORTENEX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.objdsLogBook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAux.ResumeLayout(False)
        CType(Me.nPax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCustomButton.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.udSplitCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtonName.ResumeLayout(False)
        CType(Me.DsTotals1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
