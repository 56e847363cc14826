' Stand-in for the ADODB (ActiveX Data Objects, COM) members that CreateNewDatabase.MakeNewDB
' calls: Connection.Open/Close/State and Command.ActiveConnection/CommandText/Execute. It runs the
' statements through the System.Data.OleDb stand-in, so on SQLite.
Imports System.Data.OleDb

Namespace Global.ADODB

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Class Connection
        Friend ReadOnly Db As New OleDbConnection

        Public Sub Open(ConnectionString As String)
            Db.ConnectionString = ConnectionString
            Db.Open()
        End Sub

        Public Sub Close()
            Db.Close()
        End Sub

        Public ReadOnly Property State As ObjectStateEnum
            Get
                If Db.Sqlite IsNot Nothing AndAlso Db.Sqlite.State = ConnectionState.Open Then Return ObjectStateEnum.adStateOpen
                Return ObjectStateEnum.adStateClosed
            End Get
        End Property
    End Class

    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String = ""

        Public Sub Execute()
            Call New OleDbCommand(CommandText, ActiveConnection.Db).ExecuteNonQuery()
        End Sub
    End Class

End Namespace
