' Runs SQL against the program's database and reads an install directory from the registry. ExecSP
' and the ExecSQL routines each open and close their own connection from the shared sConnectString
' global, so it must be set before any call. ExecSP runs a SQL Server stored procedure with the
' SqlClient classes. It uses PopulateCommandParms to attach parameters beforehand and
' PopulateOutputParms to copy output values back afterwards. The three ExecSQL overloads run plain
' SQL text through OLE DB, and GetConnectionString builds a Jet OLE DB string from sMDBPath.
Option Explicit On 

Imports Microsoft.Win32
Imports ADODB
Imports System.Data.OleDb

Module DataFunctions

#Region "Public Globals"
    Public sMDBPath, sConnectString As String
#End Region

#Region "Helper Methods"

    ''' <summary>
    ''' Example: an sMDBPath of C:\Logs\a.mdb gives Data
    ''' Source="C:\Logs\a.mdb";Provider="Microsoft.Jet.OLEDB.4.0". The doubled quotes in the literal
    ''' produce the quotes around each value.
    ''' </summary>
    Public Function GetConnectionString() As String
        If sMDBPath = "" Then Return ""
        Return "Data Source=""" & sMDBPath & """;" _
            & "Provider=""Microsoft.Jet.OLEDB.4.0"""
    End Function

    ''' <summary>
    ''' Returns the registry's InstalledDir value, or the built-in default path when the key exists
    ''' without that value. It shows a message box and returns an empty string when the key is
    ''' missing or reading fails.
    ''' </summary>
    Public Function sNORTENEXDesktopDirectory() As String
        ' Returns the directory NORTENEX Desklog is installed in based on the registry key value.
        Dim prk As Microsoft.Win32.RegistryKey
        Try
            prk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\EvroTia\\DatabaseSync")
            If prk Is Nothing Then
                MsgBox("Can't find NORTENEX Desklog.  Please install and try again.", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "NORTENEX Registry Entry Not Found")
                Return ""
            Else
                Return prk.GetValue("InstalledDir", "c:\Program Files\Pocket Flight Log\")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Can't Find Pocket Flight Log")
            Return ""
        Finally
            ' prk is still Nothing if OpenSubKey threw, so the check avoids a second error while
            ' the key handle is released.
            If Not prk Is Nothing Then prk.Close()
        End Try
    End Function

    Private Sub PopulateCommandParms(ByVal arParms() As SqlClient.SqlParameter, ByRef cmd As SqlClient.SqlCommand)
        Dim i As Integer
        For i = LBound(arParms) To UBound(arParms)
            cmd.Parameters.Add(arParms(i))
        Next
    End Sub

    ''' <summary>
    ''' Only parameters whose Direction is Output are copied back, each looked up in the command by
    ''' its ParameterName.
    ''' </summary>
    Private Sub PopulateOutputParms(ByVal cmd As SqlClient.SqlCommand, ByRef arParms() As SqlClient.SqlParameter)
        Dim i As Integer
        For i = LBound(arParms) To UBound(arParms)
            If arParms(i).Direction = ParameterDirection.Output Then
                arParms(i).Value = cmd.Parameters(arParms(i).ParameterName).Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' When dsResults is Nothing, intReturnVal receives the affected row count. Otherwise it
    ''' receives the number of rows Fill added to a new DataSet, which replaces whatever the caller
    ''' passed, so a caller wanting results must pass a non-Nothing DataSet.
    ''' </summary>
    Public Sub ExecSP(ByVal strAppID As String, _
                      ByVal strProcName As String, _
                      ByRef intReturnVal As Integer, _
                      Optional ByRef ParmArray() As SqlClient.SqlParameter = Nothing, _
                      Optional ByRef dsResults As DataSet = Nothing)
        ' Open connection
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim i As Integer

        cn.ConnectionString = sConnectString
        ' The connection opens before the Try, so the Finally closes it only after it has opened.
        cn.Open()
        Try

        ' Assign procedure to command object
        cmd = New SqlClient.SqlCommand()
        cmd.CommandText = strProcName
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Connection = cn

        ' Assign parameters to command object
        If Not ParmArray Is Nothing Then PopulateCommandParms(ParmArray, cmd)

        ' Execute
        If dsResults Is Nothing Then
            intReturnVal = cmd.ExecuteNonQuery()
        Else
            dsResults = New DataSet
            da = New SqlClient.SqlDataAdapter
            da.SelectCommand = cmd
            intReturnVal = da.Fill(dsResults)
        End If

        ' Close connection
        Finally
            cn.Close()
        End Try

        ' Runs after the connection is closed; output values are read from the command's parameter
        ' collection, which is still available.
        If Not ParmArray Is Nothing Then
            PopulateOutputParms(cmd, ParmArray)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same Nothing test as ExecSP to choose between a non-query and a fill. An
    ''' OleDbException is shown in a message box and swallowed, leaving intReturnVal unchanged.
    ''' </summary>
    Public Sub ExecSQL(ByVal strSQLCmd As String, _
                        ByRef intReturnVal As Integer, _
                        ByRef dsResults As DataSet)
        ' Open connection
        Dim cn As New OleDbConnection
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim i As Integer

        cn.ConnectionString = sConnectString
        cn.Open()

        ' Assign command to command object
        cmd = New OleDbCommand(strSQLCmd, cn)

        ' Execute
        Try
            If dsResults Is Nothing Then
                intReturnVal = cmd.ExecuteNonQuery()
            Else
                dsResults = New DataSet
                da = New OleDbDataAdapter
                da.SelectCommand = cmd
                intReturnVal = da.Fill(dsResults)
            End If
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Data Fill Error")
        End Try

        ' Close connection
        cn.Close()
    End Sub

    ''' <summary>
    ''' Catches every exception type during execution, not only OleDbException, so a failed
    ''' statement is shown to the user and not passed on.
    ''' </summary>
    Public Sub ExecSQL(ByVal strSQLCmd As String, _
                        ByRef intReturnVal As Integer)
        ' Open connection
        Dim cn As New OleDbConnection
        Dim cmd As OleDbCommand

        cn.ConnectionString = sConnectString
        cn.Open()
        cmd = New OleDbCommand(strSQLCmd, cn)

        ' Execute
        Try
            intReturnVal = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Data Fill Error")
        End Try

        ' Close connection
        cn.Close()
    End Sub

    ''' <summary>
    ''' dtResults is replaced before execution, so after a fill error the caller gets an empty table
    ''' rather than its old one.
    ''' </summary>
    Public Sub ExecSQL(ByVal strSQLCmd As String, _
                       ByRef intReturnVal As Integer, _
                       ByRef dtResults As DataTable)
        ' Open connection
        Dim cn As New OleDbConnection
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim i As Integer

        cn.ConnectionString = sConnectString
        cn.Open()

        ' Assign command to command object
        cmd = New OleDbCommand(strSQLCmd, cn)
        dtResults = New DataTable
        da = New OleDbDataAdapter
        da.SelectCommand = cmd
        ' Execute
        Try
            intReturnVal = da.Fill(dtResults)
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Data Fill Error")
        End Try

        ' Close connection
        cn.Close()
    End Sub

#End Region
End Module
