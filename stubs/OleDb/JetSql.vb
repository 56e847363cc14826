' Stand-in for the Jet engine's SQL dialect, used by the System.Data.OleDb, ADODB and ADOX
' stand-ins: it rewrites the Jet SQL the program sends so that SQLite (Mono.Data.Sqlite) reads it
' as Jet would, and turns Jet connection strings and values into SQLite ones.
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Module JetSql
        Private Const Mark As Char = ChrW(1)
        Private Const Opts As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

        ' Quoted text, [names] and #dates# are set aside first (as marks), so the rules touch only
        ' SQL words; then each statement is rewritten and the set-aside parts are put back.
        Friend Function Translate(sql As String) As String
            Dim kept As New List(Of String)
            Dim code As New StringBuilder
            Dim i = 0
            While i < sql.Length
                Dim open = sql(i)
                If "'""#[".IndexOf(open) < 0 Then
                    code.Append(open)
                    i += 1
                    Continue While
                End If
                Dim close = If(open = "["c, "]"c, open)
                Dim text As New StringBuilder
                Dim j = i + 1
                Do While j < sql.Length
                    If sql(j) = close Then
                        ' A doubled quote inside quoted text stands for one quote.
                        If (close = "'"c OrElse close = """"c) AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = close Then
                            j += 1
                        Else
                            Exit Do
                        End If
                    End If
                    text.Append(sql(j))
                    j += 1
                Loop
                If j >= sql.Length Then
                    ' Unclosed: left for SQLite to refuse.
                    code.Append(sql.Substring(i))
                    Exit While
                End If
                kept.Add(Literal(open, text.ToString()))
                code.Append(Mark).Append(kept.Count - 1).Append(Mark)
                i = j + 1
            End While

            Dim statements = code.ToString().Split(";"c)
            For n = 0 To statements.Length - 1
                statements(n) = Rewrite(statements(n))
            Next
            Return Regex.Replace(String.Join(";", statements), Mark & "(\d+)" & Mark, Function(m) kept(CInt(m.Groups(1).Value)))
        End Function

        Private Function Rewrite(s As String) As String
            Select Case Regex.Match(s, "^\s*(\w*)").Groups(1).Value.ToUpperInvariant()
                Case "CREATE"
                    ' Jet's Yes/No is never Null, and Jet compares text without regard to case.
                    s = Regex.Replace(s, "\bbit\b", "bit NOT NULL ON CONFLICT REPLACE DEFAULT 0", Opts)
                    Return Regex.Replace(s, "\b(varchar\s*\(\s*\d+\s*\)|text\b)", "$1 COLLATE NOCASE", Opts)
                Case "DELETE"
                    ' DELETE t.col FROM t, DELETE(t.col) FROM(t) -> DELETE FROM t
                    s = Regex.Replace(s, "^\s*DELETE\b.*?\bFROM\s*(?:\(\s*(\w+)\s*\)|(\w+))", "DELETE FROM $1$2", Opts)
                Case "UPDATE"
                    ' In the SET list, t.col = ... -> col = ..., and True is a value, not a test.
                    Dim m = Regex.Match(s, "^(.*?\bSET\b)(.*?)(\bWHERE\b.*)?$", Opts)
                    If m.Success Then
                        Dim list = Regex.Replace(m.Groups(2).Value, "(^|,)(\s*)\w+\.(\w+\s*=)", "$1$2$3")
                        Return m.Groups(1).Value & Booleans(list, False) & Booleans(m.Groups(3).Value, True)
                    End If
            End Select
            Return Booleans(s, True)
        End Function

        ' Jet's True is -1: a test "= True" becomes "<> 0", and True and False as values -1 and 0.
        Private Function Booleans(s As String, tests As Boolean) As String
            If tests Then s = Regex.Replace(s, "(?<![<>!])=\s*True\b", "<>0", Opts)
            s = Regex.Replace(s, "\bTrue\b", "-1", Opts)
            Return Regex.Replace(s, "\bFalse\b", "0", Opts)
        End Function

        Private Function Literal(open As Char, text As String) As String
            Dim d As Date
            Select Case open
                Case "["c
                    Return "[" & text & "]"
                Case "#"c
                    Return "'" & Date.Parse(text, CultureInfo.GetCultureInfo("en-US")).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'"
                Case Else
                    ' A date the program wrote as text, in the current culture, is stored as a date.
                    If Date.TryParseExact(text, {"G", "g", "d"}, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then
                        text = d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                    End If
                    Return "'" & text.Replace("'", "''") & "'"
            End Select
        End Function

        ' The file named by a Jet connection string's Data Source, with backslashes as the system's
        ' separator.
        Friend Function DataSource(connect As String) As String
            Dim b As New DbConnectionStringBuilder() With {.ConnectionString = connect}
            Dim value As Object = Nothing
            If Not b.TryGetValue("Data Source", value) Then Return ""
            Return CStr(value).Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        ' Values as Jet stores them: True as -1, dates as ISO text.
        Friend Function ToSqlite(value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is Boolean Then Return If(CBool(value), -1, 0)
            If TypeOf value Is Date Then Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", CultureInfo.InvariantCulture)
            Return value
        End Function

        Friend Function ToDbType(type As OleDbType) As DbType
            Select Case type
                Case OleDbType.Boolean, OleDbType.Integer : Return DbType.Int32
                Case OleDbType.SmallInt : Return DbType.Int16
                Case Else : Return DbType.String
            End Select
        End Function

        ' The engine's refusals, which Jet reports as OleDbException.
        Friend Function Refused(ex As Exception) As Boolean
            Return TypeOf ex Is SqliteException OrElse TypeOf ex Is FormatException
        End Function
    End Module

End Namespace
