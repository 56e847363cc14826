Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.adCurrencyInfo = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.adEventAcc = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.adEventType = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.adFlightLog = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.adICAO = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.adOPR = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand
        Me.lblNavLocation = New System.Windows.Forms.Label
        Me.adICAO_1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.mnuCut = New System.Windows.Forms.MenuItem
        Me.mnuCopy = New System.Windows.Forms.MenuItem
        Me.mnuPaste = New System.Windows.Forms.MenuItem
        Me.mnuSelectCopy = New System.Windows.Forms.MenuItem
        Me.mnuSelectPaste = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.adInfoTakeOff = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.adInfoInflight = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand
        Me.adInfoApproach = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand12 = New System.Data.OleDb.OleDbCommand
        Me.adInfoLand = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand13 = New System.Data.OleDb.OleDbCommand
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.btnFirst = New System.Windows.Forms.ToolBarButton
        Me.btnBack = New System.Windows.Forms.ToolBarButton
        Me.btnGoto = New System.Windows.Forms.ToolBarButton
        Me.btnNext = New System.Windows.Forms.ToolBarButton
        Me.btnLast1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.btnAdd1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.btnDelete1 = New System.Windows.Forms.ToolBarButton
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.cboCommand = New System.Windows.Forms.ComboBox
        Me.tbtBlock = New TextBoxTime.TextBoxTime
        Me.txtBlock = New System.Windows.Forms.TextBox
        Me.txtFlight = New System.Windows.Forms.TextBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.txtCrew = New System.Windows.Forms.TextBox
        Me.txtFlightNumber = New System.Windows.Forms.TextBox
        Me.PicControl1 = New PICControlStep1.PICControl
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnDayNight = New System.Windows.Forms.Button
        Me.btnSeat = New System.Windows.Forms.Button
        Me.cmdEventMinus = New System.Windows.Forms.Button
        Me.cmdLandPlus = New System.Windows.Forms.Button
        Me.cmdAppPlus = New System.Windows.Forms.Button
        Me.cmdInFltEventPlus = New System.Windows.Forms.Button
        Me.cmdTOPlus = New System.Windows.Forms.Button
        Me.cboLand = New System.Windows.Forms.ComboBox
        Me.objdsNORTENEX = New dsNORTENEX
        Me.cboApproach = New System.Windows.Forms.ComboBox
        Me.cboInflight = New System.Windows.Forms.ComboBox
        Me.cboTakeOff = New System.Windows.Forms.ComboBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.lblCrew = New System.Windows.Forms.Label
        Me.lblNotes = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblIn = New System.Windows.Forms.Label
        Me.lblOn = New System.Windows.Forms.Label
        Me.lblOff = New System.Windows.Forms.Label
        Me.lblOut = New System.Windows.Forms.Label
        Me.txtOut = New TextBoxTime.TextBoxTime
        Me.txtOff = New TextBoxTime.TextBoxTime
        Me.txtOn = New TextBoxTime.TextBoxTime
        Me.txtIn = New TextBoxTime.TextBoxTime
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboTail = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblFlight = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboFrom = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.cboTo = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtEventID = New System.Windows.Forms.TextBox
        Me.objdsLogBook = New dsLogBook
        Me.cboSeat = New System.Windows.Forms.ComboBox
        Me.pnlAux = New System.Windows.Forms.Panel
        Me.nPax = New System.Windows.Forms.NumericUpDown
        Me.pnlCustomButton = New System.Windows.Forms.Panel
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtCargo = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnPO = New System.Windows.Forms.Button
        Me.btnPSO = New System.Windows.Forms.Button
        Me.udSplitCount = New System.Windows.Forms.NumericUpDown
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBoxTime1 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime2 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime3 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime4 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime5 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime6 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime7 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime8 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime9 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime10 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime11 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime12 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime13 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime14 = New TextBoxTime.TextBoxTime
        Me.TextBoxTime15 = New TextBoxTime.TextBoxTime
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdEditFlightTimeInfo = New System.Windows.Forms.Button
        Me.tbtCrewDay = New TextBoxTime.TextBoxTime
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.adAuxTime = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand15 = New System.Data.OleDb.OleDbCommand
        Me.adAcftType = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.pnlButtonName = New System.Windows.Forms.Panel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.btnRestoreAux = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.ToolBar2 = New System.Windows.Forms.ToolBar
        Me.btnOpen = New System.Windows.Forms.ToolBarButton
        Me.btnPrint = New System.Windows.Forms.ToolBarButton
        Me.sep1 = New System.Windows.Forms.ToolBarButton
        Me.btnCut = New System.Windows.Forms.ToolBarButton
        Me.btnCopy = New System.Windows.Forms.ToolBarButton
        Me.btnPaste = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.btnTotals = New System.Windows.Forms.ToolBarButton
        Me.btnSearch = New System.Windows.Forms.ToolBarButton
        Me.btnCrewDuty = New System.Windows.Forms.ToolBarButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DsTotals1 = New dsTotals
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lblTime = New System.Windows.Forms.Label
        Me.txtUTC = New System.Windows.Forms.TextBox
        Me.pnlMain.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.objdsNORTENEX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.objdsLogBook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAux.SuspendLayout()
        CType(Me.nPax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCustomButton.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.udSplitCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtonName.SuspendLayout()
        CType(Me.DsTotals1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database " & _
        "Locking Mode=0;Jet OLEDB:Database Password=;Data Source=""C:\Program Files\Pocket" & _
        " Flight Log\Data\NORTENEX2.mdb"";Password=;Jet OLEDB:Engine Type=4;Jet OLEDB:Global Bu" & _
        "lk Transactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLEDB:System database=;J" & _
        "et OLEDB:SFP=False;Extended Properties=;Mode=Share Deny None;Jet OLEDB:New Datab" & _
        "ase Password=;Jet OLEDB:Create System Database=False;Jet OLEDB:Don't Copy Locale" & _
        " on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;User ID=Admin;J" & _
        "et OLEDB:Encrypt Database=False"
        '
        'adCurrencyInfo
        '
        Me.adCurrencyInfo.DeleteCommand = Me.OleDbDeleteCommand3
        Me.adCurrencyInfo.InsertCommand = Me.OleDbInsertCommand3
        Me.adCurrencyInfo.SelectCommand = Me.OleDbSelectCommand3
        Me.adCurrencyInfo.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblCurrencyInfo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventInfoID", "EventInfoID"), New System.Data.Common.DataColumnMapping("FreqBasic", "FreqBasic"), New System.Data.Common.DataColumnMapping("FreqExtended", "FreqExtended"), New System.Data.Common.DataColumnMapping("PeriodBasic", "PeriodBasic"), New System.Data.Common.DataColumnMapping("PeriodExtended", "PeriodExtended"), New System.Data.Common.DataColumnMapping("EventName", "EventName"), New System.Data.Common.DataColumnMapping("EventType", "EventType"), New System.Data.Common.DataColumnMapping("LongName", "LongName")})})
        Me.adCurrencyInfo.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM tblCurrencyInfo WHERE (EventInfoID = ?) AND (EventName = ? OR ? IS " & _
        "NULL AND EventName IS NULL) AND (EventType = ? OR ? IS NULL AND EventType IS NUL" & _
        "L) AND (FreqBasic = ? OR ? IS NULL AND FreqBasic IS NULL) AND (FreqExtended = ? " & _
        "OR ? IS NULL AND FreqExtended IS NULL) AND (LongName = ? OR ? IS NULL AND LongNa" & _
        "me IS NULL) AND (PeriodBasic = ? OR ? IS NULL AND PeriodBasic IS NULL) AND (Peri" & _
        "odExtended = ? OR ? IS NULL AND PeriodExtended IS NULL)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventType1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FreqBasic", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FreqBasic", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FreqBasic1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FreqBasic", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FreqExtended", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FreqExtended", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FreqExtended1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FreqExtended", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LongName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LongName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PeriodBasic", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PeriodBasic", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PeriodBasic1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PeriodBasic", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PeriodExtended", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PeriodExtended", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PeriodExtended1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PeriodExtended", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO tblCurrencyInfo(EventInfoID, FreqBasic, FreqExtended, PeriodBasic, Pe" & _
        "riodExtended, EventName, EventType, LongName) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, "EventInfoID"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("FreqBasic", System.Data.OleDb.OleDbType.[Integer], 0, "FreqBasic"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("FreqExtended", System.Data.OleDb.OleDbType.[Integer], 0, "FreqExtended"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("PeriodBasic", System.Data.OleDb.OleDbType.[Integer], 0, "PeriodBasic"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("PeriodExtended", System.Data.OleDb.OleDbType.[Integer], 0, "PeriodExtended"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventName", System.Data.OleDb.OleDbType.VarWChar, 50, "EventName"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventType", System.Data.OleDb.OleDbType.[Integer], 0, "EventType"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("LongName", System.Data.OleDb.OleDbType.VarWChar, 50, "LongName"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT EventInfoID, FreqBasic, FreqExtended, PeriodBasic, PeriodExtended, EventN" & _
        "ame, EventType, LongName FROM tblCurrencyInfo"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE tblCurrencyInfo SET EventInfoID = ?, FreqBasic = ?, FreqExtended = ?, Per" & _
        "iodBasic = ?, PeriodExtended = ?, EventName = ?, EventType = ?, LongName = ? WHE" & _
        "RE (EventInfoID = ?) AND (EventName = ? OR ? IS NULL AND EventName IS NULL) AND " & _
        "(EventType = ? OR ? IS NULL AND EventType IS NULL) AND (FreqBasic = ? OR ? IS NU" & _
        "LL AND FreqBasic IS NULL) AND (FreqExtended = ? OR ? IS NULL AND FreqExtended IS" & _
        " NULL) AND (LongName = ? OR ? IS NULL AND LongName IS NULL) AND (PeriodBasic = ?" & _
        " OR ? IS NULL AND PeriodBasic IS NULL) AND (PeriodExtended = ? OR ? IS NULL AND " & _
        "PeriodExtended IS NULL)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, "EventInfoID"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("FreqBasic", System.Data.OleDb.OleDbType.[Integer], 0, "FreqBasic"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("FreqExtended", System.Data.OleDb.OleDbType.[Integer], 0, "FreqExtended"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("PeriodBasic", System.Data.OleDb.OleDbType.[Integer], 0, "PeriodBasic"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("PeriodExtended", System.Data.OleDb.OleDbType.[Integer], 0, "PeriodExtended"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventName", System.Data.OleDb.OleDbType.VarWChar, 50, "EventName"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventType", System.Data.OleDb.OleDbType.[Integer], 0, "EventType"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("LongName", System.Data.OleDb.OleDbType.VarWChar, 50, "LongName"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventType1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FreqBasic", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FreqBasic", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FreqBasic1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FreqBasic", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FreqExtended", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FreqExtended", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FreqExtended1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FreqExtended", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LongName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LongName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LongName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PeriodBasic", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PeriodBasic", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PeriodBasic1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PeriodBasic", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PeriodExtended", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PeriodExtended", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PeriodExtended1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PeriodExtended", System.Data.DataRowVersion.Original, Nothing))
        '
        'adEventAcc
        '
        Me.adEventAcc.DeleteCommand = Me.OleDbDeleteCommand4
        Me.adEventAcc.InsertCommand = Me.OleDbInsertCommand4
        Me.adEventAcc.SelectCommand = Me.OleDbSelectCommand4
        Me.adEventAcc.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventAcc", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EvenAccID", "EvenAccID"), New System.Data.Common.DataColumnMapping("LogEventID", "LogEventID"), New System.Data.Common.DataColumnMapping("EventInfoID", "EventInfoID"), New System.Data.Common.DataColumnMapping("NumAcc", "NumAcc"), New System.Data.Common.DataColumnMapping("DayOrNt", "DayOrNt"), New System.Data.Common.DataColumnMapping("Seat", "Seat")})})
        Me.adEventAcc.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM tblEventAcc WHERE (EvenAccID = ?) AND (DayOrNt = ?) AND (EventInfoID" & _
        " = ? OR ? IS NULL AND EventInfoID IS NULL) AND (LogEventID = ? OR ? IS NULL AND " & _
        "LogEventID IS NULL) AND (NumAcc = ? OR ? IS NULL AND NumAcc IS NULL) AND (Seat =" & _
        " ? OR ? IS NULL AND Seat IS NULL)"
        Me.OleDbDeleteCommand4.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EvenAccID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EvenAccID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DayOrNt", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DayOrNt", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LogEventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogEventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LogEventID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogEventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumAcc", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumAcc1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Seat", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Seat", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Seat1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Seat", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO tblEventAcc(EvenAccID, LogEventID, EventInfoID, NumAcc, DayOrNt, Sea" & _
        "t) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("EvenAccID", System.Data.OleDb.OleDbType.[Integer], 0, "EvenAccID"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("LogEventID", System.Data.OleDb.OleDbType.[Integer], 0, "LogEventID"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, "EventInfoID"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumAcc", System.Data.OleDb.OleDbType.SmallInt, 0, "NumAcc"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("DayOrNt", System.Data.OleDb.OleDbType.[Boolean], 2, "DayOrNt"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Seat", System.Data.OleDb.OleDbType.SmallInt, 0, "Seat"))
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT EvenAccID, LogEventID, EventInfoID, NumAcc, DayOrNt, Seat FROM tblEventAc" & _
        "c"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE tblEventAcc SET EvenAccID = ?, LogEventID = ?, EventInfoID = ?, NumAcc = ?" & _
        ", DayOrNt = ?, Seat = ? WHERE (EvenAccID = ?) AND (DayOrNt = ?) AND (EventInfoID" & _
        " = ? OR ? IS NULL AND EventInfoID IS NULL) AND (LogEventID = ? OR ? IS NULL AND " & _
        "LogEventID IS NULL) AND (NumAcc = ? OR ? IS NULL AND NumAcc IS NULL) AND (Seat =" & _
        " ? OR ? IS NULL AND Seat IS NULL)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("EvenAccID", System.Data.OleDb.OleDbType.[Integer], 0, "EvenAccID"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("LogEventID", System.Data.OleDb.OleDbType.[Integer], 0, "LogEventID"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, "EventInfoID"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("NumAcc", System.Data.OleDb.OleDbType.SmallInt, 0, "NumAcc"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("DayOrNt", System.Data.OleDb.OleDbType.[Boolean], 2, "DayOrNt"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Seat", System.Data.OleDb.OleDbType.SmallInt, 0, "Seat"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EvenAccID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EvenAccID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DayOrNt", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DayOrNt", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventInfoID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LogEventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogEventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LogEventID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogEventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumAcc", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NumAcc1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NumAcc", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Seat", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Seat", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Seat1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Seat", System.Data.DataRowVersion.Original, Nothing))
        '
        'adEventType
        '
        Me.adEventType.DeleteCommand = Me.OleDbDeleteCommand6
        Me.adEventType.InsertCommand = Me.OleDbInsertCommand6
        Me.adEventType.SelectCommand = Me.OleDbSelectCommand6
        Me.adEventType.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventType", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventTypeID", "EventTypeID"), New System.Data.Common.DataColumnMapping("EventTypeName", "EventTypeName")})})
        Me.adEventType.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM tblEventType WHERE (EventTypeID = ?) AND (EventTypeName = ? OR ? IS" & _
        " NULL AND EventTypeName IS NULL)"
        Me.OleDbDeleteCommand6.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO tblEventType(EventTypeID, EventTypeName) VALUES (?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventTypeID", System.Data.OleDb.OleDbType.[Integer], 0, "EventTypeID"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventTypeName", System.Data.OleDb.OleDbType.VarWChar, 50, "EventTypeName"))
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT EventTypeID, EventTypeName FROM tblEventType"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = "UPDATE tblEventType SET EventTypeID = ?, EventTypeName = ? WHERE (EventTypeID = " & _
        "?) AND (EventTypeName = ? OR ? IS NULL AND EventTypeName IS NULL)"
        Me.OleDbUpdateCommand6.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventTypeID", System.Data.OleDb.OleDbType.[Integer], 0, "EventTypeID"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventTypeName", System.Data.OleDb.OleDbType.VarWChar, 50, "EventTypeName"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventTypeName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventTypeName", System.Data.DataRowVersion.Original, Nothing))
        '
        'adFlightLog
        '
        Me.adFlightLog.DeleteCommand = Me.OleDbDeleteCommand2
        Me.adFlightLog.InsertCommand = Me.OleDbInsertCommand2
        Me.adFlightLog.SelectCommand = Me.OleDbSelectCommand2
        Me.adFlightLog.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblFlightLogPPC", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventID", "EventID"), New System.Data.Common.DataColumnMapping("dteDate", "dteDate"), New System.Data.Common.DataColumnMapping("intFrom", "intFrom"), New System.Data.Common.DataColumnMapping("intTo", "intTo"), New System.Data.Common.DataColumnMapping("strTail", "strTail"), New System.Data.Common.DataColumnMapping("intType", "intType"), New System.Data.Common.DataColumnMapping("dteOut", "dteOut"), New System.Data.Common.DataColumnMapping("dteOff", "dteOff"), New System.Data.Common.DataColumnMapping("dteOn", "dteOn"), New System.Data.Common.DataColumnMapping("dteIn", "dteIn"), New System.Data.Common.DataColumnMapping("memCrew", "memCrew"), New System.Data.Common.DataColumnMapping("booDeadhead", "booDeadhead"), New System.Data.Common.DataColumnMapping("booSIC", "booSIC"), New System.Data.Common.DataColumnMapping("booCommander", "booCommander"), New System.Data.Common.DataColumnMapping("IFR", "IFR"), New System.Data.Common.DataColumnMapping("Night", "Night"), New System.Data.Common.DataColumnMapping("Notes", "Notes"), New System.Data.Common.DataColumnMapping("txtFlightNumber", "txtFlightNumber"), New System.Data.Common.DataColumnMapping("Block", "Block"), New System.Data.Common.DataColumnMapping("Flight", "Flight"), New System.Data.Common.DataColumnMapping("Sim", "Sim"), New System.Data.Common.DataColumnMapping("Training", "Training")})})
        Me.adFlightLog.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM tblFlightLogPPC WHERE (EventID = ?) AND (Block = ? OR ? IS NULL AND " & _
        "Block IS NULL) AND (Flight = ? OR ? IS NULL AND Flight IS NULL) AND (IFR = ? OR " & _
        "? IS NULL AND IFR IS NULL) AND (Night = ? OR ? IS NULL AND Night IS NULL) AND (S" & _
        "im = ?) AND (Training = ?) AND (booCommander = ?) AND (booDeadhead = ?) AND (boo" & _
        "SIC = ?) AND (dteDate = ? OR ? IS NULL AND dteDate IS NULL) AND (dteIn = ? OR ? " & _
        "IS NULL AND dteIn IS NULL) AND (dteOff = ? OR ? IS NULL AND dteOff IS NULL) AND " & _
        "(dteOn = ? OR ? IS NULL AND dteOn IS NULL) AND (dteOut = ? OR ? IS NULL AND dteO" & _
        "ut IS NULL) AND (intFrom = ? OR ? IS NULL AND intFrom IS NULL) AND (intTo = ? OR" & _
        " ? IS NULL AND intTo IS NULL) AND (intType = ? OR ? IS NULL AND intType IS NULL)" & _
        " AND (strTail = ? OR ? IS NULL AND strTail IS NULL) AND (txtFlightNumber = ? OR " & _
        "? IS NULL AND txtFlightNumber IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Block", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Block", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Block1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Block", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Flight", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Flight", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Flight1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Flight", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IFR", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IFR1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Night", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Night", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Night1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Night", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Sim", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Sim", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Training", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Training", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booCommander", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booCommander", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booDeadhead", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booDeadhead", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booSIC", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booSIC", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteDate", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteDate1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteIn", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteIn1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOff", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOff", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOff1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOff", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOn", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOn1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOut", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOut", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOut1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOut", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intFrom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intFrom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intFrom1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intFrom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intTo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intTo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intTo1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intTo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intType1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_strTail", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "strTail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_strTail1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "strTail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtFlightNumber", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtFlightNumber", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtFlightNumber1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtFlightNumber", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO tblFlightLogPPC(EventID, dteDate, intFrom, intTo, strTail, intType, " & _
        "dteOut, dteOff, dteOn, dteIn, memCrew, booDeadhead, booSIC, booCommander, IFR, N" & _
        "ight, Notes, txtFlightNumber, Block, Flight, Sim, Training) VALUES (?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.[Integer], 0, "EventID"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteDate", System.Data.OleDb.OleDbType.DBDate, 0, "dteDate"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("intFrom", System.Data.OleDb.OleDbType.[Integer], 0, "intFrom"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("intTo", System.Data.OleDb.OleDbType.[Integer], 0, "intTo"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("strTail", System.Data.OleDb.OleDbType.VarWChar, 10, "strTail"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("intType", System.Data.OleDb.OleDbType.[Integer], 0, "intType"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOut", System.Data.OleDb.OleDbType.DBDate, 0, "dteOut"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOff", System.Data.OleDb.OleDbType.DBDate, 0, "dteOff"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOn", System.Data.OleDb.OleDbType.DBDate, 0, "dteOn"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteIn", System.Data.OleDb.OleDbType.DBDate, 0, "dteIn"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("memCrew", System.Data.OleDb.OleDbType.VarWChar, 0, "memCrew"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booDeadhead", System.Data.OleDb.OleDbType.[Boolean], 2, "booDeadhead"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booSIC", System.Data.OleDb.OleDbType.[Boolean], 2, "booSIC"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booCommander", System.Data.OleDb.OleDbType.[Boolean], 2, "booCommander"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IFR", System.Data.OleDb.OleDbType.[Integer], 0, "IFR"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Night", System.Data.OleDb.OleDbType.[Integer], 0, "Night"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Notes"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtFlightNumber", System.Data.OleDb.OleDbType.VarWChar, 50, "txtFlightNumber"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Block", System.Data.OleDb.OleDbType.[Integer], 0, "Block"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Flight", System.Data.OleDb.OleDbType.[Integer], 0, "Flight"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Sim", System.Data.OleDb.OleDbType.[Boolean], 2, "Sim"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Training", System.Data.OleDb.OleDbType.[Boolean], 2, "Training"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT EventID, dteDate, intFrom, intTo, strTail, intType, dteOut, dteOff, dteOn" & _
        ", dteIn, memCrew, booDeadhead, booSIC, booCommander, IFR, Night, Notes, txtFligh" & _
        "tNumber, Block, Flight, Sim, Training FROM tblFlightLogPPC ORDER BY dteDate, dteO" & _
        "ut, dteOff"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

#End Region

End Class
