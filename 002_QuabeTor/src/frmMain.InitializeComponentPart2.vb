Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.CommandText = "UPDATE tblFlightLogPPC SET EventID = ?, dteDate = ?, intFrom = ?, intTo = ?, str" & _
        "Tail = ?, intType = ?, dteOut = ?, dteOff = ?, dteOn = ?, dteIn = ?, memCrew = ?" & _
        ", booDeadhead = ?, booSIC = ?, booCommander = ?, IFR = ?, Night = ?, Notes = ?, " & _
        "txtFlightNumber = ?, Block = ?, Flight = ?, Sim = ?, Training = ? WHERE (EventID" & _
        " = ?) AND (Block = ? OR ? IS NULL AND Block IS NULL) AND (Flight = ? OR ? IS NUL" & _
        "L AND Flight IS NULL) AND (IFR = ? OR ? IS NULL AND IFR IS NULL) AND (Night = ? " & _
        "OR ? IS NULL AND Night IS NULL) AND (Sim = ?) AND (Training = ?) AND (booCommand" & _
        "er = ?) AND (booDeadhead = ?) AND (booSIC = ?) AND (dteDate = ? OR ? IS NULL AND" & _
        " dteDate IS NULL) AND (dteIn = ? OR ? IS NULL AND dteIn IS NULL) AND (dteOff = ?" & _
        " OR ? IS NULL AND dteOff IS NULL) AND (dteOn = ? OR ? IS NULL AND dteOn IS NULL)" & _
        " AND (dteOut = ? OR ? IS NULL AND dteOut IS NULL) AND (intFrom = ? OR ? IS NULL " & _
        "AND intFrom IS NULL) AND (intTo = ? OR ? IS NULL AND intTo IS NULL) AND (intType" & _
        " = ? OR ? IS NULL AND intType IS NULL) AND (strTail = ? OR ? IS NULL AND strTail" & _
        " IS NULL) AND (txtFlightNumber = ? OR ? IS NULL AND txtFlightNumber IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.Integer, 0, "EventID"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteDate", System.Data.OleDb.OleDbType.DBDate, 0, "dteDate"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("intFrom", System.Data.OleDb.OleDbType.Integer, 0, "intFrom"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("intTo", System.Data.OleDb.OleDbType.Integer, 0, "intTo"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("strTail", System.Data.OleDb.OleDbType.VarWChar, 10, "strTail"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("intType", System.Data.OleDb.OleDbType.Integer, 0, "intType"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOut", System.Data.OleDb.OleDbType.DBDate, 0, "dteOut"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOff", System.Data.OleDb.OleDbType.DBDate, 0, "dteOff"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteOn", System.Data.OleDb.OleDbType.DBDate, 0, "dteOn"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("dteIn", System.Data.OleDb.OleDbType.DBDate, 0, "dteIn"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("memCrew", System.Data.OleDb.OleDbType.VarWChar, 0, "memCrew"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booDeadhead", System.Data.OleDb.OleDbType.Boolean, 2, "booDeadhead"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booSIC", System.Data.OleDb.OleDbType.Boolean, 2, "booSIC"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("booCommander", System.Data.OleDb.OleDbType.Boolean, 2, "booCommander"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IFR", System.Data.OleDb.OleDbType.Integer, 0, "IFR"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Night", System.Data.OleDb.OleDbType.Integer, 0, "Night"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Notes"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("txtFlightNumber", System.Data.OleDb.OleDbType.VarWChar, 50, "txtFlightNumber"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Block", System.Data.OleDb.OleDbType.Integer, 0, "Block"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Flight", System.Data.OleDb.OleDbType.Integer, 0, "Flight"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Sim", System.Data.OleDb.OleDbType.Boolean, 2, "Sim"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Training", System.Data.OleDb.OleDbType.Boolean, 2, "Training"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Block", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Block", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Block1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Block", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Flight", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Flight", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Flight1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Flight", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IFR", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IFR1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFR", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Night", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Night", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Night1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Night", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Sim", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Sim", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Training", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Training", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booCommander", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booCommander", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booDeadhead", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booDeadhead", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_booSIC", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "booSIC", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteDate", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteDate1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteIn", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteIn1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteIn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOff", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOff", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOff1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOff", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOn", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOn1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOut", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOut", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dteOut1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dteOut", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intFrom", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intFrom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intFrom1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intFrom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intTo", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intTo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intTo1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intTo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intType1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_strTail", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "strTail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_strTail1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "strTail", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtFlightNumber", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtFlightNumber", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_txtFlightNumber1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "txtFlightNumber", System.Data.DataRowVersion.Original, Nothing))
        '
        'adICAO
        '
        Me.adICAO.DeleteCommand = Me.OleDbDeleteCommand7
        Me.adICAO.InsertCommand = Me.OleDbInsertCommand7
        Me.adICAO.SelectCommand = Me.OleDbSelectCommand7
        Me.adICAO.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblICAO", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ICAOID", "ICAOID"), New System.Data.Common.DataColumnMapping("ICAO", "ICAO"), New System.Data.Common.DataColumnMapping("DateLast", "DateLast"), New System.Data.Common.DataColumnMapping("AirportName", "AirportName"), New System.Data.Common.DataColumnMapping("LatLong", "LatLong")})})
        Me.adICAO.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM tblICAO WHERE (ICAOID = ?) AND (AirportName = ? OR ? IS NULL AND Air" & _
        "portName IS NULL) AND (DateLast = ? OR ? IS NULL AND DateLast IS NULL) AND (ICA" & _
        "O = ? OR ? IS NULL AND ICAO IS NULL) AND (LatLong = ? OR ? IS NULL AND LatLong " & _
        "IS NULL)"
        Me.OleDbDeleteCommand7.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAOID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAOID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO tblICAO(ICAOID, ICAO, DateLast, AirportName, LatLong) VALUES (?, ?, ?" & _
        ", ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAOID", System.Data.OleDb.OleDbType.Integer, 0, "ICAOID"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, "ICAO"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("DateLast", System.Data.OleDb.OleDbType.DBDate, 0, "DateLast"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, "AirportName"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, "LatLong"))
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT ICAOID, ICAO, DateLast, AirportName, LatLong FROM tblICAO ORDER BY ICAO"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE tblICAO SET ICAOID = ?, ICAO = ?, DateLast = ?, AirportName = ?, LatLong " & _
        "= ? WHERE (ICAOID = ?) AND (AirportName = ? OR ? IS NULL AND AirportName IS NULL" & _
        ") AND (DateLast = ? OR ? IS NULL AND DateLast IS NULL) AND (ICAO = ? OR ? IS NUL" & _
        "L AND ICAO IS NULL) AND (LatLong = ? OR ? IS NULL AND LatLong IS NULL)"
        Me.OleDbUpdateCommand7.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAOID", System.Data.OleDb.OleDbType.Integer, 0, "ICAOID"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, "ICAO"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("DateLast", System.Data.OleDb.OleDbType.DBDate, 0, "DateLast"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, "AirportName"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, "LatLong"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAOID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAOID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        '
        'adOPR
        '
        Me.adOPR.DeleteCommand = Me.OleDbDeleteCommand9
        Me.adOPR.InsertCommand = Me.OleDbInsertCommand9
        Me.adOPR.SelectCommand = Me.OleDbSelectCommand9
        Me.adOPR.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblOPRData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("OPRInfoID", "OPRInfoID"), New System.Data.Common.DataColumnMapping("EventID", "EventID"), New System.Data.Common.DataColumnMapping("dblPAX", "dblPAX"), New System.Data.Common.DataColumnMapping("dblCargo", "dblCargo")})})
        Me.adOPR.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM tblOPRData WHERE (OPRInfoID = ?) AND (EventID = ? OR ? IS NULL AND E" & _
        "ventID IS NULL) AND (dblCargo = ? OR ? IS NULL AND dblCargo IS NULL) AND (dblPAX" & _
        " = ? OR ? IS NULL AND dblPAX IS NULL)"
        Me.OleDbDeleteCommand9.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OPRInfoID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OPRInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCargo", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCargo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCargo1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCargo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPAX", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPAX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPAX1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPAX", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO tblOPRData(OPRInfoID, EventID, dblPAX, dblCargo) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("OPRInfoID", System.Data.OleDb.OleDbType.Integer, 0, "OPRInfoID"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.Integer, 0, "EventID"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblPAX", System.Data.OleDb.OleDbType.Integer, 0, "dblPAX"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCargo", System.Data.OleDb.OleDbType.Integer, 0, "dblCargo"))
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT OPRInfoID, EventID, dblPAX, dblCargo FROM tblOPRData"
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = "UPDATE tblOPRData SET OPRInfoID = ?, EventID = ?, dblPAX = ?, dblCargo = ? WHERE" & _
        " (OPRInfoID = ?) AND (EventID = ? OR ? IS NULL AND EventID IS NULL) AND (dblCarg" & _
        "o = ? OR ? IS NULL AND dblCargo IS NULL) AND (dblPAX = ? OR ? IS NULL AND dblPAX" & _
        " IS NULL)"
        Me.OleDbUpdateCommand9.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("OPRInfoID", System.Data.OleDb.OleDbType.Integer, 0, "OPRInfoID"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("EventID", System.Data.OleDb.OleDbType.Integer, 0, "EventID"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblPAX", System.Data.OleDb.OleDbType.Integer, 0, "dblPAX"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("dblCargo", System.Data.OleDb.OleDbType.Integer, 0, "dblCargo"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_OPRInfoID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OPRInfoID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_EventID1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EventID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCargo", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCargo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblCargo1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblCargo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPAX", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPAX", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dblPAX1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dblPAX", System.Data.DataRowVersion.Original, Nothing))
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        Me.lblNavLocation.Location = New System.Drawing.Point(576, 12)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(208, 16)
        Me.lblNavLocation.TabIndex = 33
        Me.lblNavLocation.Text = "No Records"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'adICAO_1
        '
        Me.adICAO_1.DeleteCommand = Me.OleDbDeleteCommand10
        Me.adICAO_1.InsertCommand = Me.OleDbInsertCommand10
        Me.adICAO_1.SelectCommand = Me.OleDbSelectCommand10
        Me.adICAO_1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblICAO_1", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ICAOID", "ICAOID_1"), New System.Data.Common.DataColumnMapping("ICAO", "ICAO_1")})})
        Me.adICAO_1.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM tblICAO WHERE (ICAOID = ?) AND (AirportName = ? OR ? IS NULL AND Air" & _
        "portName IS NULL) AND (DateLast = ? OR ? IS NULL AND DateLast IS NULL) AND (ICA" & _
        "O = ? OR ? IS NULL AND ICAO IS NULL) AND (LatLong = ? OR ? IS NULL AND LatLong " & _
        "IS NULL)"
        Me.OleDbDeleteCommand10.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAOID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAOID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = "INSERT INTO tblICAO(ICAOID, ICAO, DateLast, AirportName, LatLong) VALUES (?, ?, ?" & _
        ", ?, ?)"
        Me.OleDbInsertCommand10.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAOID", System.Data.OleDb.OleDbType.Integer, 0, "ICAOID"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, "ICAO"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("DateLast", System.Data.OleDb.OleDbType.DBDate, 0, "DateLast"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, "AirportName"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, "LatLong"))
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT ICAOID, ICAO, DateLast, AirportName, LatLong FROM tblICAO ORDER BY ICAO"
        Me.OleDbSelectCommand10.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand10
        '
        Me.OleDbUpdateCommand10.CommandText = "UPDATE tblICAO SET ICAOID = ?, ICAO = ?, DateLast = ?, AirportName = ?, LatLong " & _
        "= ? WHERE (ICAOID = ?) AND (AirportName = ? OR ? IS NULL AND AirportName IS NULL" & _
        ") AND (DateLast = ? OR ? IS NULL AND DateLast IS NULL) AND (ICAO = ? OR ? IS NUL" & _
        "L AND ICAO IS NULL) AND (LatLong = ? OR ? IS NULL AND LatLong IS NULL)"
        Me.OleDbUpdateCommand10.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAOID", System.Data.OleDb.OleDbType.Integer, 0, "ICAOID"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, "ICAO"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("DateLast", System.Data.OleDb.OleDbType.DBDate, 0, "DateLast"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, "AirportName"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, "LatLong"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAOID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAOID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AirportName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AirportName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateLast1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateLast", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ICAO1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ICAO", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LatLong1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LatLong", System.Data.DataRowVersion.Original, Nothing))
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem16, Me.MenuItem3, Me.MenuItem19})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem11, Me.MenuItem14, Me.MenuItem15, Me.MenuItem13, Me.MenuItem12, Me.MenuItem2})
        Me.MenuItem1.Text = "File"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 0
        Me.MenuItem11.Text = "New (Create New Database)"
        '
        'MenuItem14
        '
        Me.MenuItem14.Enabled = False
        Me.MenuItem14.Index = 1
        Me.MenuItem14.Text = "Sync Now (coming soon)"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 2
        Me.MenuItem15.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.MenuItem15.Text = "Open (Set Database Path)"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 3
        Me.MenuItem13.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.MenuItem13.Text = "Print-N-Export"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 4
        Me.MenuItem12.Text = "-"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.MenuItem2.Text = "Exit"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 1
        Me.MenuItem16.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCut, Me.mnuCopy, Me.mnuPaste, Me.mnuSelectCopy, Me.mnuSelectPaste})
        Me.MenuItem16.Text = "Edit"
        '
        'mnuCut
        '
        Me.mnuCut.Index = 0
        Me.mnuCut.Text = "Cut"
        '
        'mnuCopy
        '
        Me.mnuCopy.Index = 1
        Me.mnuCopy.Text = "Copy"
        '
        'mnuPaste
        '
        Me.mnuPaste.Index = 2
        Me.mnuPaste.Text = "Paste"
        '
        'mnuSelectCopy
        '
        Me.mnuSelectCopy.Index = 3
        Me.mnuSelectCopy.Shortcut = System.Windows.Forms.Shortcut.ShiftF1
        Me.mnuSelectCopy.Text = "Select All/Copy"
        '
        'mnuSelectPaste
        '
        Me.mnuSelectPaste.Index = 4
        Me.mnuSelectPaste.Shortcut = System.Windows.Forms.Shortcut.ShiftF2
        Me.mnuSelectPaste.Text = "Select All/Paste"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10, Me.MenuItem9, Me.MenuItem5, Me.MenuItem21, Me.MenuItem18, Me.MenuItem17, Me.MenuItem4})
        Me.MenuItem3.Text = "Tools"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.Text = "Totals"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 1
        Me.MenuItem9.Text = "Search"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "Utilities"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 3
        Me.MenuItem21.Text = "Crew Duty"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 4
        Me.MenuItem18.Text = "-"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 5
        Me.MenuItem17.Text = "Customize"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 6
        Me.MenuItem4.Text = "Preferences"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 3
        Me.MenuItem19.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem6, Me.MenuItem8, Me.MenuItem7, Me.MenuItem20})
        Me.MenuItem19.Text = "Help"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 0
        Me.MenuItem6.Text = "About"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "Support Website"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "-"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 3
        Me.MenuItem20.Text = "Activate"
        '
        'adInfoTakeOff
        '
        Me.adInfoTakeOff.SelectCommand = Me.OleDbSelectCommand5
        Me.adInfoTakeOff.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventInfoTakeOff", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventInfoID", "EventInfoID"), New System.Data.Common.DataColumnMapping("EventName", "EventName"), New System.Data.Common.DataColumnMapping("EventType", "EventType"), New System.Data.Common.DataColumnMapping("LongName", "LongName")})})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT EventInfoID, EventName, EventType, LongName FROM tblEventInfo WHERE (Even" & _
        "tType = 0)"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConnection1
        '
        'adInfoInflight
        '
        Me.adInfoInflight.SelectCommand = Me.OleDbSelectCommand11
        Me.adInfoInflight.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventInfoInFlight", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventInfoID", "EventInfoID"), New System.Data.Common.DataColumnMapping("EventName", "EventName"), New System.Data.Common.DataColumnMapping("EventType", "EventType"), New System.Data.Common.DataColumnMapping("LongName", "LongName")})})
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT EventInfoID, EventName, EventType, LongName FROM tblEventInfo WHERE (Even" & _
        "tType = 1)"
        Me.OleDbSelectCommand11.Connection = Me.OleDbConnection1
        '
        'adInfoApproach
        '
        Me.adInfoApproach.SelectCommand = Me.OleDbSelectCommand12
        Me.adInfoApproach.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventInfoApproach", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventInfoID", "EventInfoID"), New System.Data.Common.DataColumnMapping("EventName", "EventName"), New System.Data.Common.DataColumnMapping("EventType", "EventType"), New System.Data.Common.DataColumnMapping("LongName", "LongName")})})
        '
        'OleDbSelectCommand12
        '
        Me.OleDbSelectCommand12.CommandText = "SELECT EventInfoID, EventName, EventType, LongName FROM tblEventInfo WHERE (Even" & _
        "tType = 2)"
        Me.OleDbSelectCommand12.Connection = Me.OleDbConnection1
        '
        'adInfoLand
        '
        Me.adInfoLand.SelectCommand = Me.OleDbSelectCommand13
        Me.adInfoLand.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblEventInfoLand", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EventInfoID", "EventInfoID"), New System.Data.Common.DataColumnMapping("EventName", "EventName"), New System.Data.Common.DataColumnMapping("EventType", "EventType"), New System.Data.Common.DataColumnMapping("LongName", "LongName")})})
        '
        'OleDbSelectCommand13
        '
        Me.OleDbSelectCommand13.CommandText = "SELECT EventInfoID, EventName, EventType, LongName FROM tblEventInfo WHERE (Even" & _
        "tType = 3)"
        Me.OleDbSelectCommand13.Connection = Me.OleDbConnection1
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnFirst, Me.btnBack, Me.btnGoto, Me.btnNext, Me.btnLast1, Me.ToolBarButton1, Me.btnAdd1, Me.ToolBarButton2, Me.btnDelete1})
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(383, 4)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(184, 30)
        Me.ToolBar1.TabIndex = 16
        Me.ToolBar1.TabStop = True
        '
        'btnFirst
        '
        Me.btnFirst.ImageIndex = 0
        Me.btnFirst.ToolTipText = "Goto First Record"
        '
        'btnBack
        '
        Me.btnBack.ImageIndex = 1
        Me.btnBack.ToolTipText = "Goto Previous Record"
        '
        'btnGoto
        '
        Me.btnGoto.ImageIndex = 19
        Me.btnGoto.ToolTipText = "Save/Goto Record"
        '
        'btnNext
        '
        Me.btnNext.ImageIndex = 3
        Me.btnNext.ToolTipText = "Goto Next Record"
        '
        'btnLast1
        '
        Me.btnLast1.ImageIndex = 4
        Me.btnLast1.ToolTipText = "Goto Last Record"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 10
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnAdd1
        '
        Me.btnAdd1.ImageIndex = 18
        Me.btnAdd1.ToolTipText = "Add New Record"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnDelete1
        '
        Me.btnDelete1.ImageIndex = 13
        Me.btnDelete1.ToolTipText = "Delete Record"
        '
        'pnlMain
        '
        Me.pnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlMain.Controls.Add(Me.cboCommand)
        Me.pnlMain.Controls.Add(Me.tbtBlock)
        Me.pnlMain.Controls.Add(Me.txtBlock)
        Me.pnlMain.Controls.Add(Me.txtFlight)
        Me.pnlMain.Controls.Add(Me.txtNotes)
        Me.pnlMain.Controls.Add(Me.txtCrew)
        Me.pnlMain.Controls.Add(Me.txtFlightNumber)
        Me.pnlMain.Controls.Add(Me.PicControl1)
        Me.pnlMain.Controls.Add(Me.DateTimePicker1)
        Me.pnlMain.Controls.Add(Me.GroupBox4)
        Me.pnlMain.Controls.Add(Me.lblCrew)
        Me.pnlMain.Controls.Add(Me.lblNotes)
        Me.pnlMain.Controls.Add(Me.GroupBox2)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.cboTail)
        Me.pnlMain.Controls.Add(Me.Label11)
        Me.pnlMain.Controls.Add(Me.lblFlight)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.cboFrom)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.cboType)
        Me.pnlMain.Controls.Add(Me.cboTo)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Location = New System.Drawing.Point(4, 40)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(424, 480)
        Me.pnlMain.TabIndex = 42
        '
        'cboCommand
        '
        Me.cboCommand.Items.AddRange(New Object() {"--None--", "PIC", "SIC", "Deadhead"})
        Me.cboCommand.Location = New System.Drawing.Point(8, 280)
        Me.cboCommand.Name = "cboCommand"
        Me.cboCommand.Size = New System.Drawing.Size(121, 21)
        Me.cboCommand.TabIndex = 57
        '
        'tbtBlock
        '
        Me.tbtBlock.BackColor = System.Drawing.SystemColors.Control
        Me.tbtBlock.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
        Me.tbtBlock.Location = New System.Drawing.Point(176, 20)
        Me.tbtBlock.Name = "tbtBlock"
        Me.tbtBlock.Size = New System.Drawing.Size(77, 20)
        Me.tbtBlock.TabIndex = 53
        Me.tbtBlock.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
        Me.tbtBlock.TimeOffsetValue = CType(300, Short)
        Me.tbtBlock.TimeString = ""
        Me.tbtBlock.ValueMinutes = -1
        Me.tbtBlock.Visible = False
        '
        'txtBlock
        '
        Me.txtBlock.Location = New System.Drawing.Point(192, 20)
        Me.txtBlock.Name = "txtBlock"
        Me.txtBlock.ReadOnly = True
        Me.txtBlock.Size = New System.Drawing.Size(48, 20)
        Me.txtBlock.TabIndex = 52
        Me.txtBlock.TabStop = False
        Me.txtBlock.Text = ""
        Me.txtBlock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtBlock, "Block Time: ""Out"" to ""In""")
        '
        'txtFlight
        '
        Me.txtFlight.Location = New System.Drawing.Point(120, 20)
        Me.txtFlight.Name = "txtFlight"
        Me.txtFlight.ReadOnly = True
        Me.txtFlight.Size = New System.Drawing.Size(48, 20)
        Me.txtFlight.TabIndex = 51
        Me.txtFlight.TabStop = False
        Me.txtFlight.Text = ""
        Me.txtFlight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtFlight, "Flight Time:  ""Off"" to ""On""")
        '
        'txtNotes
        '
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotes.Location = New System.Drawing.Point(144, 200)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(276, 72)
        Me.txtNotes.TabIndex = 9
        Me.txtNotes.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtNotes, "Any Notes you might want to remember (Hint:  You can serach this field later to f" & _
        "ind special flights)")
        '
        'txtCrew
        '
        Me.txtCrew.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCrew.Location = New System.Drawing.Point(144, 128)
        Me.txtCrew.Multiline = True
        Me.txtCrew.Name = "txtCrew"
        Me.txtCrew.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCrew.Size = New System.Drawing.Size(276, 40)
        Me.txtCrew.TabIndex = 8
        Me.txtCrew.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtCrew, "Memo Field for the Crew who operated the Aircraft with you (Hint: You can search " & _
        "for items in this field)")
        '
        'txtFlightNumber
        '
        Me.txtFlightNumber.Location = New System.Drawing.Point(264, 20)
        Me.txtFlightNumber.Name = "txtFlightNumber"
        Me.txtFlightNumber.Size = New System.Drawing.Size(128, 20)
        Me.txtFlightNumber.TabIndex = 2
        Me.txtFlightNumber.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtFlightNumber, "Flight/Mission Number")
        '
        'PicControl1
        '
        Me.PicControl1.BackColor = System.Drawing.SystemColors.Control
        Me.PicControl1.Location = New System.Drawing.Point(4, 272)
        Me.PicControl1.Name = "PicControl1"
        Me.PicControl1.Size = New System.Drawing.Size(176, 32)
        Me.PicControl1.TabIndex = 10
    End Sub

#End Region

End Class
