<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcftType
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
    Friend WithEvents txtShortName As System.Windows.Forms.TextBox
    Friend WithEvents txtMaker As System.Windows.Forms.TextBox
    Friend WithEvents txtLongName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents chkRotor As System.Windows.Forms.CheckBox
    Friend WithEvents chkHeavy As System.Windows.Forms.CheckBox
    Friend WithEvents chkMulti As System.Windows.Forms.CheckBox
    Friend WithEvents chkTurbine As System.Windows.Forms.CheckBox
    Friend WithEvents chkHP As System.Windows.Forms.CheckBox
    Friend WithEvents chkTP As System.Windows.Forms.CheckBox
    Friend WithEvents chkRetract As System.Windows.Forms.CheckBox
    Friend WithEvents chkMil As System.Windows.Forms.CheckBox
    Friend WithEvents chkFighter As System.Windows.Forms.CheckBox
    Friend WithEvents cboSeat As System.Windows.Forms.ComboBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAcftType))
        Me.txtShortName = New System.Windows.Forms.TextBox
        Me.txtMaker = New System.Windows.Forms.TextBox
        Me.txtLongName = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.cboSeat = New System.Windows.Forms.ComboBox
        Me.chkRotor = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkHeavy = New System.Windows.Forms.CheckBox
        Me.chkMulti = New System.Windows.Forms.CheckBox
        Me.chkTurbine = New System.Windows.Forms.CheckBox
        Me.chkHP = New System.Windows.Forms.CheckBox
        Me.chkTP = New System.Windows.Forms.CheckBox
        Me.chkRetract = New System.Windows.Forms.CheckBox
        Me.chkMil = New System.Windows.Forms.CheckBox
        Me.chkFighter = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtShortName
        '
        Me.txtShortName.Location = New System.Drawing.Point(8, 24)
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.TabIndex = 0
        Me.txtShortName.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtShortName, "This name will appear in the combo box drop-down lists.")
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
        'txtLongName
        '
        Me.txtLongName.Location = New System.Drawing.Point(8, 72)
        Me.txtLongName.Name = "txtLongName"
        Me.txtLongName.Size = New System.Drawing.Size(256, 20)
        Me.txtLongName.TabIndex = 2
        Me.txtLongName.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtLongName, "Enter the aircraft's nickname here")
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Red
        Me.btnSave.Location = New System.Drawing.Point(208, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save"
        '
        'cboSeat
        '
        Me.cboSeat.Items.AddRange(New Object() {"Single", "Left/Right", "Front/Back"})
        Me.cboSeat.Location = New System.Drawing.Point(8, 264)
        Me.cboSeat.Name = "cboSeat"
        Me.cboSeat.Size = New System.Drawing.Size(80, 21)
        Me.cboSeat.TabIndex = 3
        Me.cboSeat.Text = "ComboBox1"
        '
        'chkRotor
        '
        Me.chkRotor.Enabled = False
        Me.chkRotor.Location = New System.Drawing.Point(128, 264)
        Me.chkRotor.Name = "chkRotor"
        Me.chkRotor.Size = New System.Drawing.Size(160, 24)
        Me.chkRotor.TabIndex = 4
        Me.chkRotor.Text = "Rotorcraft(coming soon)"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(128, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Aircraft Manufacturer"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Panel1.Location = New System.Drawing.Point(8, 144)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(272, 112)
        Me.Panel1.TabIndex = 2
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
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtLongName)
        Me.Panel2.Controls.Add(Me.txtMaker)
        Me.Panel2.Controls.Add(Me.txtShortName)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(8, 32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(272, 104)
        Me.Panel2.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Short Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(248, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Aircraft Long Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAcftType
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(288, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cboSeat)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.chkRotor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAcftType"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aircraft Edit"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
