' Stand-in for ADOX.Catalog.Create (ADO Extensions, COM), which CreateNewDatabase.MakeNewDB calls
' to make the empty database file: here an empty SQLite file at the Data Source.
Imports System.Data.OleDb
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.ADOX

    Public Class Catalog
        Public Sub Create(ConnectString As String)
            Dim file = JetSql.DataSource(ConnectString)
            If IO.File.Exists(file) Then Throw New IOException("Database already exists.")
            SqliteConnection.CreateFile(file)
        End Sub
    End Class

End Namespace
