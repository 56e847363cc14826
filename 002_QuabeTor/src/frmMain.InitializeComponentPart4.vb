Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.TextBoxTime4.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime4.Location = New System.Drawing.Point(272, 88)
        Me.TextBoxTime4.Name = "TextBoxTime4"
        Me.TextBoxTime4.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime4.TabIndex = 66
        Me.TextBoxTime4.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime4.TimeOffsetValue = 300
        Me.TextBoxTime4.TimeString = ""
        Me.TextBoxTime4.ValueMinutes = -1
        Me.TextBoxTime5.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime5.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime5.Location = New System.Drawing.Point(272, 112)
        Me.TextBoxTime5.Name = "TextBoxTime5"
        Me.TextBoxTime5.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime5.TabIndex = 67
        Me.TextBoxTime5.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime5.TimeOffsetValue = 300
        Me.TextBoxTime5.TimeString = ""
        Me.TextBoxTime5.ValueMinutes = -1
        Me.TextBoxTime6.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime6.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime6.Location = New System.Drawing.Point(88, 16)
        Me.TextBoxTime6.Name = "TextBoxTime6"
        Me.TextBoxTime6.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime6.TabIndex = 53
        Me.TextBoxTime6.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime6.TimeOffsetValue = 300
        Me.TextBoxTime6.TimeString = ""
        Me.TextBoxTime6.ValueMinutes = -1
        Me.TextBoxTime7.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime7.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime7.Location = New System.Drawing.Point(88, 40)
        Me.TextBoxTime7.Name = "TextBoxTime7"
        Me.TextBoxTime7.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime7.TabIndex = 54
        Me.TextBoxTime7.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime7.TimeOffsetValue = 300
        Me.TextBoxTime7.TimeString = ""
        Me.TextBoxTime7.ValueMinutes = -1
        Me.TextBoxTime8.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime8.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime8.Location = New System.Drawing.Point(88, 64)
        Me.TextBoxTime8.Name = "TextBoxTime8"
        Me.TextBoxTime8.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime8.TabIndex = 55
        Me.TextBoxTime8.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime8.TimeOffsetValue = 300
        Me.TextBoxTime8.TimeString = ""
        Me.TextBoxTime8.ValueMinutes = -1
        Me.TextBoxTime9.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime9.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime9.Location = New System.Drawing.Point(88, 112)
        Me.TextBoxTime9.Name = "TextBoxTime9"
        Me.TextBoxTime9.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime9.TabIndex = 57
        Me.TextBoxTime9.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime9.TimeOffsetValue = 300
        Me.TextBoxTime9.TimeString = ""
        Me.TextBoxTime9.ValueMinutes = -1
        Me.TextBoxTime10.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime10.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime10.Location = New System.Drawing.Point(88, 136)
        Me.TextBoxTime10.Name = "TextBoxTime10"
        Me.TextBoxTime10.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime10.TabIndex = 58
        Me.TextBoxTime10.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime10.TimeOffsetValue = 300
        Me.TextBoxTime10.TimeString = ""
        Me.TextBoxTime10.ValueMinutes = -1
        Me.TextBoxTime11.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime11.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime11.Location = New System.Drawing.Point(88, 160)
        Me.TextBoxTime11.Name = "TextBoxTime11"
        Me.TextBoxTime11.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime11.TabIndex = 59
        Me.TextBoxTime11.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime11.TimeOffsetValue = 300
        Me.TextBoxTime11.TimeString = ""
        Me.TextBoxTime11.ValueMinutes = -1
        Me.TextBoxTime12.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime12.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime12.Location = New System.Drawing.Point(88, 184)
        Me.TextBoxTime12.Name = "TextBoxTime12"
        Me.TextBoxTime12.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime12.TabIndex = 60
        Me.TextBoxTime12.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime12.TimeOffsetValue = 300
        Me.TextBoxTime12.TimeString = ""
        Me.TextBoxTime12.ValueMinutes = -1
        Me.TextBoxTime13.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime13.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime13.Location = New System.Drawing.Point(88, 208)
        Me.TextBoxTime13.Name = "TextBoxTime13"
        Me.TextBoxTime13.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime13.TabIndex = 61
        Me.TextBoxTime13.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime13.TimeOffsetValue = 300
        Me.TextBoxTime13.TimeString = ""
        Me.TextBoxTime13.ValueMinutes = -1
        Me.TextBoxTime14.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime14.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime14.Location = New System.Drawing.Point(88, 232)
        Me.TextBoxTime14.Name = "TextBoxTime14"
        Me.TextBoxTime14.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime14.TabIndex = 62
        Me.TextBoxTime14.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime14.TimeOffsetValue = 300
        Me.TextBoxTime14.TimeString = ""
        Me.TextBoxTime14.ValueMinutes = -1
        Me.TextBoxTime15.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxTime15.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.TextBoxTime15.Location = New System.Drawing.Point(88, 88)
        Me.TextBoxTime15.Name = "TextBoxTime15"
        Me.TextBoxTime15.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxTime15.TabIndex = 56
        Me.TextBoxTime15.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.TextBoxTime15.TimeOffsetValue = 300
        Me.TextBoxTime15.TimeString = ""
        Me.TextBoxTime15.ValueMinutes = -1
        Me.cmdEditFlightTimeInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEditFlightTimeInfo.BackColor = System.Drawing.Color.Red
        Me.cmdEditFlightTimeInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditFlightTimeInfo.Location = New System.Drawing.Point(440, 352)
        Me.cmdEditFlightTimeInfo.Name = "cmdEditFlightTimeInfo"
        Me.cmdEditFlightTimeInfo.Size = New System.Drawing.Size(144, 24)
        Me.cmdEditFlightTimeInfo.TabIndex = 46
        Me.cmdEditFlightTimeInfo.TabStop = False
        Me.cmdEditFlightTimeInfo.Text = "Save Names"
        Me.ToolTip1.SetToolTip(Me.cmdEditFlightTimeInfo, "Click to save custom names")
        Me.cmdEditFlightTimeInfo.Visible = False
        Me.tbtCrewDay.BackColor = System.Drawing.SystemColors.Control
        Me.tbtCrewDay.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.AnyCharacter
        Me.tbtCrewDay.Enabled = False
        Me.tbtCrewDay.Location = New System.Drawing.Point(215, 16)
        Me.tbtCrewDay.Name = "tbtCrewDay"
        Me.tbtCrewDay.Size = New System.Drawing.Size(77, 20)
        Me.tbtCrewDay.TabIndex = 58
        Me.tbtCrewDay.TabStop = False
        Me.tbtCrewDay.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.tbtCrewDay.TimeOffsetValue = 300
        Me.tbtCrewDay.TimeString = ""
        Me.ToolTip1.SetToolTip(Me.tbtCrewDay, "Use the Crew Duty Calculator to initialize this display.")
        Me.tbtCrewDay.ValueMinutes = -1
        Me.adAuxTime.DeleteCommand = Me.OleDbDeleteCommand15
        Me.adAuxTime.InsertCommand = Me.OleDbInsertCommand15
        Me.adAuxTime.SelectCommand = Me.OleDbSelectCommand15
        Me.adAuxTime.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblAuxFLightTime", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AuxFlightTimeID", "AuxFlightTimeID"), New System.Data.Common.DataColumnMapping("EventID", "EventID"), New System.Data.Common.DataColumnMapping("dblCustom01", "dblCustom01"), New System.Data.Common.DataColumnMapping("dblCustom02", "dblCustom02"), New System.Data.Common.DataColumnMapping("dblDualReceived", "dblDualReceived"), New System.Data.Common.DataColumnMapping("dblEvaluatorTime", "dblEvaluatorTime"), New System.Data.Common.DataColumnMapping("dblFormation", "dblFormation"), New System.Data.Common.DataColumnMapping("dblIPTime", "dblIPTime"), New System.Data.Common.DataColumnMapping("dblOtherTime", "dblOtherTime"), New System.Data.Common.DataColumnMapping("dblPrimaryTime", "dblPrimaryTime"), New System.Data.Common.DataColumnMapping("dblSecondaryTime", "dblSecondaryTime"), New System.Data.Common.DataColumnMapping("dblSimIFR", "dblSimIFR"), New System.Data.Common.DataColumnMapping("dblSimular", "dblSimular"), New System.Data.Common.DataColumnMapping("dblSolo", "dblSolo"), New System.Data.Common.DataColumnMapping("dblXCountry", "dblXCountry")})})
        Me.adAuxTime.UpdateCommand = Me.OleDbUpdateCommand15
        Me.OleDbDeleteCommand15.CommandText = "DELETE FROM tblAuxFLightTime WHERE (AuxFlightTimeID = ?) AND (EventID = ? OR ? IS" & _
    " NULL AND EventID IS NULL) AND (dblCustom01 = ? OR ? IS NULL AND dblCustom01 IS N" & _
    "ULL) AND (dblCustom02 = ? OR ? IS NULL AND dblCustom02 IS NULL) AND (dblDualRece" & _
    "ived = ? OR ? IS NULL AND dblDualReceived IS NULL) AND (dblEvaluatorTime = ? OR " & _
    "? IS NULL AND dblEvaluatorTime IS NULL) AND (dblFormation = ? OR ? IS NULL AND d" & _
    "blFormation IS NULL) AND (dblIPTime = ? OR ? IS NULL AND dblIPTime IS NULL) AND " & _
    "(dblOtherTime = ? OR ? IS NULL AND dblOtherTime IS NULL) AND (dblPrimaryTime = ?" & _
    " OR ? IS NULL AND dblPrimaryTime IS NULL) AND (dblSecondaryTime = ? OR ? IS NULL" & _
    " AND dblSecondaryTime IS NULL) AND (dblSimIFR = ? OR ? IS NULL AND dblSimIFR IS " & _
    "NULL) AND (dblSimular = ? OR ? IS NULL AND dblSimular IS NULL) AND (dblSolo = ? " & _
    "OR ? IS NULL AND dblSolo IS NULL) AND (dblXCountry = ? OR ? IS NULL AND dblXCoun" & _
    "try IS NULL)"
        Me.OleDbDeleteCommand15.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AuxFlightTimeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AuxFlightTimeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom01", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom011", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom01", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom02", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom021", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom02", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblDualReceived", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblDualReceived", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblDualReceived1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblDualReceived", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblEvaluatorTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblEvaluatorTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblEvaluatorTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblEvaluatorTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblFormation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblFormation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblFormation1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblFormation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblIPTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblIPTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblIPTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblIPTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblOtherTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblOtherTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblOtherTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblOtherTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPrimaryTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPrimaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPrimaryTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPrimaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSecondaryTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSecondaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSecondaryTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSecondaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimIFR", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimIFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimIFR1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimIFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimular", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimular", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimular1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimular", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSolo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSolo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSolo1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSolo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblXCountry", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblXCountry", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblXCountry1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblXCountry", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbInsertCommand15.CommandText = "INSERT INTO tblAuxFLightTime(AuxFlightTimeID, EventID, dblCustom01, dblCustom02," & _
    " dblDualReceived, dblEvaluatorTime, dblFormation, dblIPTime, dblOtherTime, dblPr" & _
    "imaryTime, dblSecondaryTime, dblSimIFR, dblSimular, dblSolo, dblXCountry) VALUES " & _
    "(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand15.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("AuxFlightTimeID", System.Data.OleDb.OleDbType.[Integer], 0, "AuxFlightTimeID"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.[Integer], 0, "EventID"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCustom01", System.Data.OleDb.OleDbType.[Integer], 0, "dblCustom01"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCustom02", System.Data.OleDb.OleDbType.[Integer], 0, "dblCustom02"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblDualReceived", System.Data.OleDb.OleDbType.[Integer], 0, "dblDualReceived"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblEvaluatorTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblEvaluatorTime"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblFormation", System.Data.OleDb.OleDbType.[Integer], 0, "dblFormation"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblIPTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblIPTime"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblOtherTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblOtherTime"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblPrimaryTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblPrimaryTime"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSecondaryTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblSecondaryTime"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSimIFR", System.Data.OleDb.OleDbType.[Integer], 0, "dblSimIFR"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSimular", System.Data.OleDb.OleDbType.[Integer], 0, "dblSimular"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSolo", System.Data.OleDb.OleDbType.[Integer], 0, "dblSolo"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblXCountry", System.Data.OleDb.OleDbType.[Integer], 0, "dblXCountry"))
        Me.OleDbSelectCommand15.CommandText = "SELECT AuxFlightTimeID, EventID, dblCustom01, dblCustom02, dblDualReceived, dblE" & _
    "valuatorTime, dblFormation, dblIPTime, dblOtherTime, dblPrimaryTime, dblSecondar" & _
    "yTime, dblSimIFR, dblSimular, dblSolo, dblXCountry FROM tblAuxFLightTime"
        Me.OleDbSelectCommand15.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand15.CommandText = "UPDATE tblAuxFLightTime SET AuxFlightTimeID = ?, EventID = ?, dblCustom01 = ?, db" & _
    "lCustom02 = ?, dblDualReceived = ?, dblEvaluatorTime = ?, dblFormation = ?, dblIP" & _
    "Time = ?, dblOtherTime = ?, dblPrimaryTime = ?, dblSecondaryTime = ?, dblSimIFR =" & _
    " ?, dblSimular = ?, dblSolo = ?, dblXCountry = ? WHERE (AuxFlightTimeID = ?) AND " & _
    "(EventID = ? OR ? IS NULL AND EventID IS NULL) AND (dblCustom01 = ? OR ? IS NULL " & _
    "AND dblCustom01 IS NULL) AND (dblCustom02 = ? OR ? IS NULL AND dblCustom02 IS NU" & _
    "LL) AND (dblDualReceived = ? OR ? IS NULL AND dblDualReceived IS NULL) AND (dblEv" & _
    "aluatorTime = ? OR ? IS NULL AND dblEvaluatorTime IS NULL) AND (dblFormation = ? " & _
    "OR ? IS NULL AND dblFormation IS NULL) AND (dblIPTime = ? OR ? IS NULL AND dblIPT" & _
    "ime IS NULL) AND (dblOtherTime = ? OR ? IS NULL AND dblOtherTime IS NULL) AND (db" & _
    "lPrimaryTime = ? OR ? IS NULL AND dblPrimaryTime IS NULL) AND (dblSecondaryTime " & _
    "= ? OR ? IS NULL AND dblSecondaryTime IS NULL) AND (dblSimIFR = ? OR ? IS NULL AN" & _
    "D dblSimIFR IS NULL) AND (dblSimular = ? OR ? IS NULL AND dblSimular IS NULL) AND" & _
    " (dblSolo = ? OR ? IS NULL AND dblSolo IS NULL) AND (dblXCountry = ? OR ? IS NULL" & _
    " AND dblXCountry IS NULL)"
        Me.OleDbUpdateCommand15.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("AuxFlightTimeID", System.Data.OleDb.OleDbType.[Integer], 0, "AuxFlightTimeID"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.[Integer], 0, "EventID"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCustom01", System.Data.OleDb.OleDbType.[Integer], 0, "dblCustom01"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCustom02", System.Data.OleDb.OleDbType.[Integer], 0, "dblCustom02"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblDualReceived", System.Data.OleDb.OleDbType.[Integer], 0, "dblDualReceived"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblEvaluatorTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblEvaluatorTime"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblFormation", System.Data.OleDb.OleDbType.[Integer], 0, "dblFormation"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblIPTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblIPTime"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblOtherTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblOtherTime"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblPrimaryTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblPrimaryTime"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSecondaryTime", System.Data.OleDb.OleDbType.[Integer], 0, "dblSecondaryTime"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSimIFR", System.Data.OleDb.OleDbType.[Integer], 0, "dblSimIFR"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSimular", System.Data.OleDb.OleDbType.[Integer], 0, "dblSimular"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblSolo", System.Data.OleDb.OleDbType.[Integer], 0, "dblSolo"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblXCountry", System.Data.OleDb.OleDbType.[Integer], 0, "dblXCountry"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AuxFlightTimeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AuxFlightTimeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom01", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom011", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom01", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom02", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCustom021", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCustom02", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblDualReceived", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblDualReceived", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblDualReceived1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblDualReceived", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblEvaluatorTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblEvaluatorTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblEvaluatorTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblEvaluatorTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblFormation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblFormation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblFormation1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblFormation", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblIPTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblIPTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblIPTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblIPTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblOtherTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblOtherTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblOtherTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblOtherTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPrimaryTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPrimaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPrimaryTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPrimaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSecondaryTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSecondaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSecondaryTime1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSecondaryTime", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimIFR", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimIFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimIFR1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimIFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimular", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimular", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSimular1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSimular", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSolo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSolo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblSolo1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblSolo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblXCountry", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblXCountry", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblXCountry1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblXCountry", System.Data.DataRowVersion.Original, Nothing))
        'adAcftType
        Me.adAcftType.DeleteCommand = Me.OleDbDeleteCommand1
        Me.adAcftType.InsertCommand = Me.OleDbInsertCommand1
        Me.adAcftType.SelectCommand = Me.OleDbSelectCommand1
        Me.adAcftType.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblAcftType", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AcftTypeID", "AcftTypeID"), New System.Data.Common.DataColumnMapping("AcftTypeName", "AcftTypeName"), New System.Data.Common.DataColumnMapping("booHeavy", "booHeavy"), New System.Data.Common.DataColumnMapping("booMultiEngine", "booMultiEngine"), New System.Data.Common.DataColumnMapping("booTurbine", "booTurbine"), New System.Data.Common.DataColumnMapping("booHighPerformance", "booHighPerformance"), New System.Data.Common.DataColumnMapping("booTurboProp", "booTurboProp"), New System.Data.Common.DataColumnMapping("booRetractable", "booRetractable"), New System.Data.Common.DataColumnMapping("booMilitary", "booMilitary"), New System.Data.Common.DataColumnMapping("booFighter", "booFighter"), New System.Data.Common.DataColumnMapping("txtLongAcftName", "txtLongAcftName"), New System.Data.Common.DataColumnMapping("txtActMaker", "txtActMaker"), New System.Data.Common.DataColumnMapping("intSeatConfig", "intSeatConfig")})})
        Me.adAcftType.UpdateCommand = Me.OleDbUpdateCommand1
        'OleDbDeleteCommand1
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblAcftType WHERE (AcftTypeID = ?) AND (AcftTypeName = ? OR ? IS NUL" & _
    "L AND AcftTypeName IS NULL) AND (booFighter = ?) AND (booHeavy = ?) AND (booHighP" & _
    "erformance = ?) AND (booMilitary = ?) AND (booMultiEngine = ?) AND (booRetractabl" & _
    "e = ?) AND (booTurbine = ?) AND (booTurboProp = ?) AND (intSeatConfig = ? OR ? IS" & _
    " NULL AND intSeatConfig IS NULL) AND (txtActMaker = ? OR ? IS NULL AND txtActMake" & _
    "r IS NULL) AND (txtLongAcftName = ? OR ? IS NULL AND txtLongAcftName IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeName", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeName1", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booFighter", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booFighter", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booHeavy", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booHeavy", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booHighPerformance", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booHighPerformance", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booMilitary", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booMilitary", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booMultiEngine", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booMultiEngine", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booRetractable", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booRetractable", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booTurbine", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booTurbine", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booTurboProp", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booTurboProp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intSeatConfig", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intSeatConfig", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intSeatConfig1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intSeatConfig", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtActMaker", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtActMaker", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtActMaker1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtActMaker", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtLongAcftName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtLongAcftName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtLongAcftName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtLongAcftName", System.Data.DataRowVersion.Original, Nothing))
        'OleDbInsertCommand1
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblAcftType(AcftTypeID, AcftTypeName, booHeavy, booMultiEngine, booT" & _
    "urbine, booHighPerformance, booTurboProp, booRetractable, booMilitary, booFighter" & _
    ", txtLongAcftName, txtActMaker, intSeatConfig) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?," & _
    " ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("AcftTypeID", System.Data.OleDb.OleDbType.[Integer], 0, "AcftTypeID"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("AcftTypeName", System.Data.OleDb.OleDbType.VarWChar, 25, "AcftTypeName"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booHeavy", System.Data.OleDb.OleDbType.Boolean, 2, "booHeavy"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booMultiEngine", System.Data.OleDb.OleDbType.Boolean, 2, "booMultiEngine"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booTurbine", System.Data.OleDb.OleDbType.Boolean, 2, "booTurbine"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booHighPerformance", System.Data.OleDb.OleDbType.Boolean, 2, "booHighPerformance"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booTurboProp", System.Data.OleDb.OleDbType.Boolean, 2, "booTurboProp"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booRetractable", System.Data.OleDb.OleDbType.Boolean, 2, "booRetractable"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booMilitary", System.Data.OleDb.OleDbType.Boolean, 2, "booMilitary"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booFighter", System.Data.OleDb.OleDbType.Boolean, 2, "booFighter"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtLongAcftName", System.Data.OleDb.OleDbType.VarWChar, 50, "txtLongAcftName"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtActMaker", System.Data.OleDb.OleDbType.VarWChar, 50, "txtActMaker"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("intSeatConfig", System.Data.OleDb.OleDbType.SmallInt, 0, "intSeatConfig"))
        'OleDbSelectCommand1
        Me.OleDbSelectCommand1.CommandText = "SELECT AcftTypeID, AcftTypeName, booHeavy, booMultiEngine, booTurbine, booHighPer" & _
    "formance, booTurboProp, booRetractable, booMilitary, booFighter, txtLongAcftName," & _
    " txtActMaker, intSeatConfig FROM tblAcftType ORDER BY AcftTypeName"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand1
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tblAcftType SET AcftTypeID = ?, AcftTypeName = ?, booHeavy = ?, booMultiEn" & _
    "gine = ?, booTurbine = ?, booHighPerformance = ?, booTurboProp = ?, booRetractabl" & _
    "e = ?, booMilitary = ?, booFighter = ?, txtLongAcftName = ?, txtActMaker = ?, int" & _
    "SeatConfig = ? WHERE (AcftTypeID = ?) AND (AcftTypeName = ? OR ? IS NULL AND AcftT" & _
    "ypeName IS NULL) AND (booFighter = ?) AND (booHeavy = ?) AND (booHighPerformance " & _
    "= ?) AND (booMilitary = ?) AND (booMultiEngine = ?) AND (booRetractable = ?) AND " & _
    "(booTurbine = ?) AND (booTurboProp = ?) AND (intSeatConfig = ? OR ? IS NULL AND i" & _
    "ntSeatConfig IS NULL) AND (txtActMaker = ? OR ? IS NULL AND txtActMaker IS NULL)" & _
    " AND (txtLongAcftName = ? OR ? IS NULL AND txtLongAcftName IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("AcftTypeID", System.Data.OleDb.OleDbType.[Integer], 0, "AcftTypeID"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("AcftTypeName", System.Data.OleDb.OleDbType.VarWChar, 25, "AcftTypeName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booHeavy", System.Data.OleDb.OleDbType.Boolean, 2, "booHeavy"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booMultiEngine", System.Data.OleDb.OleDbType.Boolean, 2, "booMultiEngine"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booTurbine", System.Data.OleDb.OleDbType.Boolean, 2, "booTurbine"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booHighPerformance", System.Data.OleDb.OleDbType.Boolean, 2, "booHighPerformance"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booTurboProp", System.Data.OleDb.OleDbType.Boolean, 2, "booTurboProp"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booRetractable", System.Data.OleDb.OleDbType.Boolean, 2, "booRetractable"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booMilitary", System.Data.OleDb.OleDbType.Boolean, 2, "booMilitary"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("booFighter", System.Data.OleDb.OleDbType.Boolean, 2, "booFighter"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtLongAcftName", System.Data.OleDb.OleDbType.VarWChar, 50, "txtLongAcftName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtActMaker", System.Data.OleDb.OleDbType.VarWChar, 50, "txtActMaker"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("intSeatConfig", System.Data.OleDb.OleDbType.SmallInt, 0, "intSeatConfig"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeName", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AcftTypeName1", System.Data.OleDb.OleDbType.VarWChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AcftTypeName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booFighter", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booFighter", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booHeavy", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booHeavy", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booHighPerformance", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booHighPerformance", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booMilitary", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booMilitary", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booMultiEngine", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booMultiEngine", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booRetractable", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booRetractable", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booTurbine", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booTurbine", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booTurboProp", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booTurboProp", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intSeatConfig", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intSeatConfig", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intSeatConfig1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intSeatConfig", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtActMaker", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtActMaker", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtActMaker1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtActMaker", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtLongAcftName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtLongAcftName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtLongAcftName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtLongAcftName", System.Data.DataRowVersion.Original, Nothing))
        'pnlButtonName
        Me.pnlButtonName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlButtonName.Controls.Add(Me.TextBox1)
        Me.pnlButtonName.Controls.Add(Me.TextBox8)
        Me.pnlButtonName.Controls.Add(Me.TextBox7)
        Me.pnlButtonName.Controls.Add(Me.TextBox6)
        Me.pnlButtonName.Controls.Add(Me.TextBox5)
        Me.pnlButtonName.Controls.Add(Me.TextBox4)
        Me.pnlButtonName.Controls.Add(Me.TextBox3)
        Me.pnlButtonName.Controls.Add(Me.TextBox2)
        Me.pnlButtonName.Location = New System.Drawing.Point(440, 400)
        Me.pnlButtonName.Name = "pnlButtonName"
        Me.pnlButtonName.Size = New System.Drawing.Size(80, 200)
        Me.pnlButtonName.TabIndex = 46
        Me.pnlButtonName.Visible = False
        'TextBox1
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.MaxLength = 11
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "TextBox1"
        Me.TextBox1.WordWrap = False
        'TextBox8
        Me.TextBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox8.Location = New System.Drawing.Point(0, 168)
        Me.TextBox8.MaxLength = 11
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(80, 20)
    End Sub

#End Region

End Class
