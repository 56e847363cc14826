' Stand-in for the System.Data.OleDb classes the program calls (Mono has no OleDb provider and no
' Jet engine): connection, command, parameter and its collection, data adapter, OleDbType and
' OleDbException. The work goes to SQLite through Mono.Data.Sqlite; the database file is the
' connection string's Data Source, and the Jet SQL is translated by JetSql.
Imports System.Collections.ObjectModel
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        [Boolean] = 11
        DBDate = 133
        VarWChar = 202
    End Enum

    Public NotInheritable Class OleDbException
        Inherits DbException

        Friend Sub New(inner As Exception)
            MyBase.New(inner.Message, inner)
        End Sub
    End Class

    Public Class OleDbConnection
        Private _connectionString As String = ""
        Friend Sqlite As SqliteConnection

        ' Only the Data Source is passed on; a missing file is an error, as in Jet.
        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                Dim file = JetSql.DataSource(value)
                Sqlite = Nothing
                If file <> "" Then
                    Dim b As New DbConnectionStringBuilder()
                    b("Data Source") = file
                    b("FailIfMissing") = "True"
                    Sqlite = New SqliteConnection(b.ConnectionString)
                End If
                _connectionString = If(value, "")
            End Set
        End Property

        Public Sub Open()
            If Sqlite Is Nothing Then Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            Try
                Sqlite.Open()
            Catch ex As Exception When JetSql.Refused(ex)
                Throw New OleDbException(ex)
            End Try
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Size As Integer
        Public Property Direction As ParameterDirection = ParameterDirection.Input
        Public Property IsNullable As Boolean
        Public Property Precision As Byte
        Public Property Scale As Byte
        Public Property SourceColumn As String
        Public Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Property Value As Object

        Public Sub New(name As String, dataType As OleDbType, size As Integer, srcColumn As String)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        ' The type follows the value's own type.
        Public Sub New(name As String, value As Object)
            ' Any value that is not a Date, Boolean or Integer gets VarWChar here, and a Date gets
            ' DBDate; the real OleDbParameter infers a matching type for more value types (Double
            ' becomes OleDbType.Double) and gives a DateTime DBTimeStamp.
            Me.New(name, If(TypeOf value Is Date, OleDbType.DBDate, If(TypeOf value Is Boolean, OleDbType.Boolean,
                If(TypeOf value Is Integer, OleDbType.Integer, OleDbType.VarWChar))), 0, "")
            Me.Value = value
        End Sub

        Public Sub New(parameterName As String, dbType As OleDbType, size As Integer, direction As ParameterDirection, isNullable As Boolean,
                       precision As Byte, scale As Byte, srcColumn As String, srcVersion As DataRowVersion, value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            Me.Precision = precision
            Me.Scale = scale
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        ' Unnamed, so SQLite binds it to the next "?" in order, as Jet does.
        Friend Function ToSqlite() As SqliteParameter
            ' Size, Precision, Scale and IsNullable are not handed on, so nothing limits or checks
            ' a value against them here, while the real provider receives Size and Precision.
            Return New SqliteParameter(JetSql.ToDbType(OleDbType), SourceColumn, SourceVersion) With {
                .Direction = Direction, .Value = JetSql.ToSqlite(Value)}
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits Collection(Of OleDbParameter)
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String = ""
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Try
                Using c = ToSqlite()
                    Return c.ExecuteNonQuery()
                End Using
            Catch ex As Exception When JetSql.Refused(ex)
                Throw New OleDbException(ex)
            End Try
        End Function

        Friend Function ToSqlite() As SqliteCommand
            If Connection Is Nothing Then Throw New InvalidOperationException("The Connection property has not been initialized.")
            Dim c As New SqliteCommand(JetSql.Translate(CommandText), Connection.Sqlite)
            For Each p In Parameters
                c.Parameters.Add(p.ToSqlite())
            Next
            Return c
        End Function
    End Class

    ' Fill and Update go through a SqliteDataAdapter built from these commands and mappings.
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        ''' <summary>
        ''' These shadow the base properties, so DbDataAdapter.SelectCommand and the IDbDataAdapter
        ''' commands stay Nothing; in the real OleDbDataAdapter both ways of reaching a command give
        ''' the same object.
        ''' </summary>
        Public Shadows Property SelectCommand As OleDbCommand
        Public Shadows Property InsertCommand As OleDbCommand
        Public Shadows Property UpdateCommand As OleDbCommand
        Public Shadows Property DeleteCommand As OleDbCommand

        Public Overrides Function Fill(dataSet As DataSet) As Integer
            Return Run(Function(a) a.Fill(dataSet))
        End Function

        Public Overloads Function Fill(dataTable As DataTable) As Integer
            Return Run(Function(a) a.Fill(dataTable))
        End Function

        Public Overrides Function Update(dataSet As DataSet) As Integer
            Return Run(Function(a) a.Update(dataSet))
        End Function

        Private Function Run(work As Func(Of SqliteDataAdapter, Integer)) As Integer
            Try
                Using a As New SqliteDataAdapter()
                    If SelectCommand IsNot Nothing Then a.SelectCommand = SelectCommand.ToSqlite()
                    If InsertCommand IsNot Nothing Then a.InsertCommand = InsertCommand.ToSqlite()
                    If UpdateCommand IsNot Nothing Then a.UpdateCommand = UpdateCommand.ToSqlite()
                    If DeleteCommand IsNot Nothing Then a.DeleteCommand = DeleteCommand.ToSqlite()
                    For Each m As DataTableMapping In TableMappings
                        a.TableMappings.Add(CType(CType(m, ICloneable).Clone(), DataTableMapping))
                    Next
                    a.MissingMappingAction = MissingMappingAction
                    a.MissingSchemaAction = MissingSchemaAction
                    ' The row's values are in the parameters by now; store them as Jet does.
                    AddHandler a.RowUpdating, Sub(sender, e)
                                                  For Each p As SqliteParameter In e.Command.Parameters
                                                      p.Value = JetSql.ToSqlite(p.Value)
                                                  Next
                                              End Sub
                    Try
                        Return work(a)
                    Finally
                        For Each c In {a.SelectCommand, a.InsertCommand, a.UpdateCommand, a.DeleteCommand}
                            If c IsNot Nothing Then c.Dispose()
                        Next
                    End Try
                End Using
            Catch ex As Exception When JetSql.Refused(ex)
                Throw New OleDbException(ex)
            End Try
        End Function
    End Class

End Namespace
