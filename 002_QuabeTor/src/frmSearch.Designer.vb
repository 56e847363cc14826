Option Strict On
Option Explicit On 
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSearch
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
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents AdvancedList1 As Resco.Controls.AdvancedList
    Friend WithEvents chkReturnAll As System.Windows.Forms.CheckBox
    Friend WithEvents dtp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtSearchFor As System.Windows.Forms.TextBox
    Friend WithEvents cboField As System.Windows.Forms.ComboBox
    Friend WithEvents cboCompare As System.Windows.Forms.ComboBox
    Friend WithEvents cboLand As System.Windows.Forms.ComboBox
    Friend WithEvents cboFltEvent As System.Windows.Forms.ComboBox
    Friend WithEvents cboTakeOff As System.Windows.Forms.ComboBox
    Friend WithEvents cboApproach As System.Windows.Forms.ComboBox
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents cboICAO As System.Windows.Forms.ComboBox
    Friend WithEvents cboCompText As System.Windows.Forms.ComboBox
    Friend WithEvents pnlCompares As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Row1 As Resco.Controls.RowTemplate = New Resco.Controls.RowTemplate
        Dim TextCell1 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell4 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell9 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell5 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell8 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell2 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell3 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell15 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell16 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim RowLight1 As Resco.Controls.RowTemplate = New Resco.Controls.RowTemplate
        Dim TextCell7 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell10 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell11 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell12 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell13 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell14 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell17 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell18 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell19 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim Row2 As Resco.Controls.RowTemplate = New Resco.Controls.RowTemplate
        Dim TextCell20 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell21 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell33 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell34 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell35 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell36 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell37 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell38 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell39 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim RowTemplate1 As Resco.Controls.RowTemplate = New Resco.Controls.RowTemplate
        Dim TextCell22 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell23 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell24 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell25 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell26 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell27 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell28 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell29 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell30 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell31 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim TextCell32 As Resco.Controls.TextCell = New Resco.Controls.TextCell
        Dim LinkCell1 As Resco.Controls.LinkCell = New Resco.Controls.LinkCell
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSearch))
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.Button2 = New System.Windows.Forms.Button
        Me.AdvancedList1 = New Resco.Controls.AdvancedList
        Me.chkReturnAll = New System.Windows.Forms.CheckBox
        Me.pnlCompares = New System.Windows.Forms.Panel
        Me.dtp1 = New System.Windows.Forms.DateTimePicker
        Me.txtSearchFor = New System.Windows.Forms.TextBox
        Me.cboField = New System.Windows.Forms.ComboBox
        Me.cboCompare = New System.Windows.Forms.ComboBox
        Me.cboLand = New System.Windows.Forms.ComboBox
        Me.cboFltEvent = New System.Windows.Forms.ComboBox
        Me.cboTakeOff = New System.Windows.Forms.ComboBox
        Me.cboApproach = New System.Windows.Forms.ComboBox
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.cboICAO = New System.Windows.Forms.ComboBox
        Me.cboCompText = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlCompares.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 444)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(692, 22)
        Me.StatusBar1.TabIndex = 1
        Me.StatusBar1.Text = "Ready"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(400, 24)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 24)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Execute"
        '
        'AdvancedList1
        '
        Me.AdvancedList1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdvancedList1.DbConnector.SelectedTemplateIndex = 3
        Me.AdvancedList1.HeaderRow = New Resco.Controls.HeaderRow(0, New String() {""})
        Me.AdvancedList1.Location = New System.Drawing.Point(0, 64)
        Me.AdvancedList1.Name = "AdvancedList1"
        Me.AdvancedList1.ScrollbarWidth = 20
        Me.AdvancedList1.SelectedTemplateIndex = 3
        Me.AdvancedList1.ShowHeader = True
        Me.AdvancedList1.Size = New System.Drawing.Size(696, 376)
        Me.AdvancedList1.TabIndex = 14
        '
        'Row1
        '
        Row1.BackColor = System.Drawing.Color.MediumSeaGreen
        TextCell1.Border = Resco.Controls.BorderType.FixedSingle
        TextCell1.Bounds = New System.Drawing.Rectangle(0, 0, 0, 16)
        TextCell1.CellSource.ConstantData = "Event ID"
        TextCell1.ForeColor = System.Drawing.SystemColors.ControlText
        TextCell1.Name = "EventID"
        TextCell4.Border = Resco.Controls.BorderType.FixedSingle
        TextCell4.Bounds = New System.Drawing.Rectangle(0, 0, 70, 16)
        TextCell4.CellSource.ConstantData = "Date"
        TextCell4.Name = "Date"
        TextCell9.Border = Resco.Controls.BorderType.FixedSingle
        TextCell9.Bounds = New System.Drawing.Rectangle(70, 0, 55, 16)
        TextCell9.CellSource.ConstantData = "From"
        TextCell9.Name = "From"
        TextCell5.Border = Resco.Controls.BorderType.FixedSingle
        TextCell5.Bounds = New System.Drawing.Rectangle(125, 0, 55, 16)
        TextCell5.CellSource.ConstantData = "To"
        TextCell5.Name = "To"
        TextCell8.Border = Resco.Controls.BorderType.FixedSingle
        TextCell8.Bounds = New System.Drawing.Rectangle(180, 0, 58, 16)
        TextCell8.CellSource.ConstantData = "Type"
        TextCell8.Name = "Type"
        TextCell2.Border = Resco.Controls.BorderType.FixedSingle
        TextCell2.Bounds = New System.Drawing.Rectangle(238, 0, 60, 16)
        TextCell2.CellSource.ConstantData = "Tail"
        TextCell2.Name = "Tail"
        TextCell3.Border = Resco.Controls.BorderType.FixedSingle
        TextCell3.Bounds = New System.Drawing.Rectangle(298, 0, 50, 16)
        TextCell3.CellSource.ConstantData = "Time"
        TextCell3.Name = "Time"
        TextCell15.Border = Resco.Controls.BorderType.FixedSingle
        TextCell15.Bounds = New System.Drawing.Rectangle(348, 0, 172, 16)
        TextCell15.CellSource.ConstantData = "Crew"
        TextCell15.Name = "Crew"
        TextCell16.Border = Resco.Controls.BorderType.FixedSingle
        TextCell16.Bounds = New System.Drawing.Rectangle(520, 0, 172, 16)
        TextCell16.CellSource.ConstantData = "Notes"
        TextCell16.Name = "Notes"
        Row1.CellTemplates.Add(TextCell1)
        Row1.CellTemplates.Add(TextCell4)
        Row1.CellTemplates.Add(TextCell9)
        Row1.CellTemplates.Add(TextCell5)
        Row1.CellTemplates.Add(TextCell8)
        Row1.CellTemplates.Add(TextCell2)
        Row1.CellTemplates.Add(TextCell3)
        Row1.CellTemplates.Add(TextCell15)
        Row1.CellTemplates.Add(TextCell16)
        Row1.Name = "Header"
        '
        'RowLight1
        '
        TextCell7.Bounds = New System.Drawing.Rectangle(0, 0, 0, 16)
        TextCell7.Name = "EventID"
        TextCell10.Bounds = New System.Drawing.Rectangle(0, 0, 70, 16)
        TextCell10.Name = "Date"
        TextCell11.Bounds = New System.Drawing.Rectangle(70, 0, 55, 16)
        TextCell11.Name = "From"
        TextCell12.Bounds = New System.Drawing.Rectangle(125, 0, 55, 16)
        TextCell12.Name = "To"
        TextCell13.Bounds = New System.Drawing.Rectangle(180, 0, 55, 16)
        TextCell13.Name = "Type"
        TextCell14.Bounds = New System.Drawing.Rectangle(235, 0, 60, 16)
        TextCell14.Name = "Tail"
        TextCell17.Bounds = New System.Drawing.Rectangle(295, 0, 50, 16)
        TextCell17.Name = "Time"
        TextCell18.Bounds = New System.Drawing.Rectangle(345, 0, 172, 16)
        TextCell18.Name = "Crew"
        TextCell19.Bounds = New System.Drawing.Rectangle(517, 0, 172, 16)
        TextCell19.Name = "Notes"
        RowLight1.CellTemplates.Add(TextCell7)
        RowLight1.CellTemplates.Add(TextCell10)
        RowLight1.CellTemplates.Add(TextCell11)
        RowLight1.CellTemplates.Add(TextCell12)
        RowLight1.CellTemplates.Add(TextCell13)
        RowLight1.CellTemplates.Add(TextCell14)
        RowLight1.CellTemplates.Add(TextCell17)
        RowLight1.CellTemplates.Add(TextCell18)
        RowLight1.CellTemplates.Add(TextCell19)
        RowLight1.Name = "RowLightLight"
        '
        'Row2
        '
        Row2.BackColor = System.Drawing.SystemColors.ControlLight
        TextCell20.Bounds = New System.Drawing.Rectangle(0, 0, 0, 16)
        TextCell20.Name = "EventID"
        TextCell21.Bounds = New System.Drawing.Rectangle(0, 0, 70, 16)
        TextCell21.Name = "Date"
        TextCell33.Bounds = New System.Drawing.Rectangle(70, 0, 55, 16)
        TextCell33.Name = "From"
        TextCell34.Bounds = New System.Drawing.Rectangle(125, 0, 55, 16)
        TextCell34.Name = "To"
        TextCell35.Bounds = New System.Drawing.Rectangle(180, 0, 55, 16)
        TextCell35.Name = "Type"
        TextCell36.Bounds = New System.Drawing.Rectangle(235, 0, 60, 16)
        TextCell36.Name = "Tail"
        TextCell37.Bounds = New System.Drawing.Rectangle(295, 0, 50, 16)
        TextCell37.Name = "Time"
        TextCell38.Bounds = New System.Drawing.Rectangle(345, 0, 172, 16)
        TextCell38.Name = "Crew"
        TextCell39.Bounds = New System.Drawing.Rectangle(517, 0, 172, 16)
        TextCell39.Name = "Notes"
        Row2.CellTemplates.Add(TextCell20)
        Row2.CellTemplates.Add(TextCell21)
        Row2.CellTemplates.Add(TextCell33)
        Row2.CellTemplates.Add(TextCell34)
        Row2.CellTemplates.Add(TextCell35)
        Row2.CellTemplates.Add(TextCell36)
        Row2.CellTemplates.Add(TextCell37)
        Row2.CellTemplates.Add(TextCell38)
        Row2.CellTemplates.Add(TextCell39)
        Row2.Name = "RowLight"
        '
        'RowTemplate1
        '
        RowTemplate1.BackColor = System.Drawing.Color.Yellow
        TextCell22.Border = Resco.Controls.BorderType.ThinStroke
        TextCell22.Bounds = New System.Drawing.Rectangle(0, 0, 0, 16)
        TextCell22.Name = "EventID"
        TextCell23.Border = Resco.Controls.BorderType.ThinStroke
        TextCell23.Bounds = New System.Drawing.Rectangle(0, 0, 70, 16)
        TextCell23.Name = "Date"
        TextCell24.Border = Resco.Controls.BorderType.ThinStroke
        TextCell24.Bounds = New System.Drawing.Rectangle(120, 0, 55, 16)
        TextCell24.Name = "From"
        TextCell25.Border = Resco.Controls.BorderType.ThinStroke
        TextCell25.Bounds = New System.Drawing.Rectangle(180, 0, 55, 16)
        TextCell25.Name = "To"
        TextCell26.Border = Resco.Controls.BorderType.ThinStroke
        TextCell26.Bounds = New System.Drawing.Rectangle(240, 0, 55, 16)
        TextCell26.Name = "Type"
        TextCell27.Border = Resco.Controls.BorderType.ThinStroke
        TextCell27.Bounds = New System.Drawing.Rectangle(298, 0, 60, 16)
        TextCell27.Name = "Tail"
        TextCell28.Border = Resco.Controls.BorderType.ThinStroke
        TextCell28.Bounds = New System.Drawing.Rectangle(356, 0, 50, 16)
        TextCell28.Name = "Time"
        TextCell29.Border = Resco.Controls.BorderType.ThinStroke
        TextCell29.Bounds = New System.Drawing.Rectangle(0, 16, 300, 64)
        TextCell29.Name = "Crew"
        TextCell30.Border = Resco.Controls.BorderType.ThinStroke
        TextCell30.Bounds = New System.Drawing.Rectangle(300, 16, 300, 64)
        TextCell30.Name = "Notes"
        TextCell31.Border = Resco.Controls.BorderType.ThinStroke
        TextCell31.Bounds = New System.Drawing.Rectangle(686, 0, -1, 16)
        TextCell31.Name = "Out"
        TextCell32.Border = Resco.Controls.BorderType.ThinStroke
        TextCell32.Bounds = New System.Drawing.Rectangle(0, 0, -1, 16)
        TextCell32.Name = "In"
        LinkCell1.Alignment = Resco.Controls.Alignment.TopLeft
        LinkCell1.Border = Resco.Controls.BorderType.Flat
        LinkCell1.Bounds = New System.Drawing.Rectangle(600, 20, 60, 32)
        LinkCell1.CellSource.ConstantData = "Display Record"
        LinkCell1.Name = "LinkToRecord"
        LinkCell1.VisitedColor = System.Drawing.Color.Brown
        RowTemplate1.CellTemplates.Add(TextCell22)
        RowTemplate1.CellTemplates.Add(TextCell23)
        RowTemplate1.CellTemplates.Add(TextCell24)
        RowTemplate1.CellTemplates.Add(TextCell25)
        RowTemplate1.CellTemplates.Add(TextCell26)
        RowTemplate1.CellTemplates.Add(TextCell27)
        RowTemplate1.CellTemplates.Add(TextCell28)
        RowTemplate1.CellTemplates.Add(TextCell29)
        RowTemplate1.CellTemplates.Add(TextCell30)
        RowTemplate1.CellTemplates.Add(TextCell31)
        RowTemplate1.CellTemplates.Add(TextCell32)
        RowTemplate1.CellTemplates.Add(LinkCell1)
        RowTemplate1.Height = 80
        RowTemplate1.Name = "SelectedRow"
        '
        'Me.AdvancedList1.Templates
        '
        Me.AdvancedList1.Templates.Add(Row1)
        Me.AdvancedList1.Templates.Add(RowLight1)
        Me.AdvancedList1.Templates.Add(Row2)
        Me.AdvancedList1.Templates.Add(RowTemplate1)
        '
        'chkReturnAll
        '
        Me.chkReturnAll.Checked = True
        Me.chkReturnAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReturnAll.Location = New System.Drawing.Point(480, 24)
        Me.chkReturnAll.Name = "chkReturnAll"
        Me.chkReturnAll.Size = New System.Drawing.Size(120, 24)
        Me.chkReturnAll.TabIndex = 15
        Me.chkReturnAll.Text = "Show All Records"
        '
        'pnlCompares
        '
        Me.pnlCompares.Controls.Add(Me.dtp1)
        Me.pnlCompares.Controls.Add(Me.txtSearchFor)
        Me.pnlCompares.Controls.Add(Me.cboField)
        Me.pnlCompares.Controls.Add(Me.cboCompare)
        Me.pnlCompares.Controls.Add(Me.cboLand)
        Me.pnlCompares.Controls.Add(Me.cboFltEvent)
        Me.pnlCompares.Controls.Add(Me.cboTakeOff)
        Me.pnlCompares.Controls.Add(Me.cboApproach)
        Me.pnlCompares.Controls.Add(Me.cboType)
        Me.pnlCompares.Controls.Add(Me.cboICAO)
        Me.pnlCompares.Controls.Add(Me.cboCompText)
        Me.pnlCompares.Location = New System.Drawing.Point(8, 16)
        Me.pnlCompares.Name = "pnlCompares"
        Me.pnlCompares.Size = New System.Drawing.Size(328, 24)
        Me.pnlCompares.TabIndex = 16
        '
        'dtp1
        '
        Me.dtp1.CustomFormat = "dd MMM yy"
        Me.dtp1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp1.Location = New System.Drawing.Point(185, 0)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(120, 20)
        Me.dtp1.TabIndex = 24
        '
        'txtSearchFor
        '
        Me.txtSearchFor.Location = New System.Drawing.Point(185, 0)
        Me.txtSearchFor.Name = "txtSearchFor"
        Me.txtSearchFor.Size = New System.Drawing.Size(120, 20)
        Me.txtSearchFor.TabIndex = 23
        Me.txtSearchFor.Text = ""
        '
        'cboField
        '
        Me.cboField.Items.AddRange(New Object() {"Date", "From", "To", "Type", "Crew", "Notes", "Tail #", "TakeOff Event", "InFlight Event", "Approach Event", "Landing Event"})
        Me.cboField.Location = New System.Drawing.Point(0, 0)
        Me.cboField.Name = "cboField"
        Me.cboField.Size = New System.Drawing.Size(128, 21)
        Me.cboField.TabIndex = 20
        Me.cboField.Text = "cboField"
        '
        'cboCompare
        '
        Me.cboCompare.Items.AddRange(New Object() {"=", "<=", ">=", "<", ">", "<>"})
        Me.cboCompare.Location = New System.Drawing.Point(130, 0)
        Me.cboCompare.Name = "cboCompare"
        Me.cboCompare.Size = New System.Drawing.Size(48, 21)
        Me.cboCompare.TabIndex = 21
        Me.cboCompare.Text = "="
        '
        'cboLand
        '
        Me.cboLand.Location = New System.Drawing.Point(185, 0)
        Me.cboLand.Name = "cboLand"
        Me.cboLand.Size = New System.Drawing.Size(121, 21)
        Me.cboLand.TabIndex = 22
        Me.cboLand.Text = "cboLand"
        '
        'cboFltEvent
        '
        Me.cboFltEvent.Location = New System.Drawing.Point(185, 0)
        Me.cboFltEvent.Name = "cboFltEvent"
        Me.cboFltEvent.Size = New System.Drawing.Size(121, 21)
        Me.cboFltEvent.TabIndex = 19
        Me.cboFltEvent.Text = "cboFltEvent"
        '
        'cboTakeOff
        '
        Me.cboTakeOff.Location = New System.Drawing.Point(185, 0)
        Me.cboTakeOff.Name = "cboTakeOff"
        Me.cboTakeOff.Size = New System.Drawing.Size(121, 21)
        Me.cboTakeOff.TabIndex = 15
        Me.cboTakeOff.Text = "cboTakeOff"
        '
        'cboApproach
        '
        Me.cboApproach.Location = New System.Drawing.Point(185, 0)
        Me.cboApproach.Name = "cboApproach"
        Me.cboApproach.Size = New System.Drawing.Size(121, 21)
        Me.cboApproach.TabIndex = 14
        Me.cboApproach.Text = "cboApproach"
        '
        'cboType
        '
        Me.cboType.Location = New System.Drawing.Point(185, 0)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(121, 21)
        Me.cboType.TabIndex = 16
        Me.cboType.Text = "cboType"
        '
        'cboICAO
        '
        Me.cboICAO.Location = New System.Drawing.Point(185, 0)
        Me.cboICAO.Name = "cboICAO"
        Me.cboICAO.Size = New System.Drawing.Size(121, 21)
        Me.cboICAO.TabIndex = 18
        Me.cboICAO.Text = "cboICAO"
        '
        'cboCompText
        '
        Me.cboCompText.Items.AddRange(New Object() {"=", "<>", "LIKE"})
        Me.cboCompText.Location = New System.Drawing.Point(130, 0)
        Me.cboCompText.Name = "cboCompText"
        Me.cboCompText.Size = New System.Drawing.Size(48, 21)
        Me.cboCompText.TabIndex = 17
        Me.cboCompText.Text = "="
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnlCompares)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 48)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search Critera"
        '
        'frmSearch
        '
        Me.AcceptButton = Me.Button2
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(692, 466)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkReturnAll)
        Me.Controls.Add(Me.AdvancedList1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.StatusBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seach Database"
        Me.pnlCompares.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
