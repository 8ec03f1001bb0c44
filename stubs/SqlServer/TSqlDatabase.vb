' Part of the SQL Server stand-in (see Program.vb): one client's SQLite connection, the T-SQL that
' SQLite reads otherwise, and SQL Server's conversion of what is written into bit and datetime columns.
Public Class TSqlDatabase
    Implements IDisposable

    Public Shared ConnectionString As String
    Public Const DateFormat As String = "yyyy-MM-dd HH:mm:ss.fff"

    Public ReadOnly Connection As New SqliteConnection(ConnectionString)
    ' The conversion error of the statement that runs now, as SQL Server reports it.
    Public Failure As TSqlError

    Public Sub New()
        Connection.Open()
        Connection.CreateFunction(Of String, Object, Object)("tsql_convert", AddressOf Convert)
        ' LIKE without regard to case, accented letters too, as in SQL Server's usual collations.
        Connection.CreateFunction(Of String, String, Boolean)("like", Function(pattern, text) pattern IsNot Nothing AndAlso text IsNot Nothing AndAlso
            Regex.IsMatch(text, "^" & Regex.Escape(pattern).Replace("%", ".*").Replace("_", ".") & "$", RegexOptions.IgnoreCase Or RegexOptions.Singleline))
    End Sub

    ''' <summary>
    ''' Splits a batch at the semicolons outside quotes and names, without the dbo schema name and
    ''' with SCOPE_IDENTITY() read as SQLite's last_insert_rowid().
    ''' </summary>
    Public Shared Function Statements(text As String) As List(Of String)
        text = Regex.Replace(text, "(\[dbo\]|\bdbo)\.", "", RegexOptions.IgnoreCase)
        text = Regex.Replace(text, "\bSCOPE_IDENTITY\s*\(\s*\)", "last_insert_rowid()", RegexOptions.IgnoreCase)
        Dim result As New List(Of String)
        Dim start As Integer = 0
        Dim quote As Char = Nothing
        For i As Integer = 0 To text.Length
            If i = text.Length OrElse (quote = Nothing AndAlso text(i) = ";"c) Then
                If text.Substring(start, i - start).Trim() <> "" Then result.Add(text.Substring(start, i - start).Trim())
                start = i + 1
            ElseIf quote = Nothing AndAlso (text(i) = "'"c OrElse text(i) = "["c) Then
                quote = If(text(i) = "["c, "]"c, "'"c)
            ElseIf text(i) = quote Then
                quote = Nothing
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Makes the tables of a T-SQL script. An identity key becomes SQLite's own rowid key, and each
    ''' bit and datetime column gets triggers that convert what is written into it.
    ''' </summary>
    Public Shared Sub CreateSchema(script As String)
        Using database As New TSqlDatabase()
            For Each statement As String In Statements(script)
                database.NonQuery(Regex.Replace(statement, "\bINT\s+IDENTITY\s*\([^)]*\)([^,]*?)PRIMARY\s+KEY", "INTEGER$1PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase))
            Next
            Dim columns As New List(Of String())
            Using command As New SqliteCommand("SELECT m.name, p.name, upper(p.type) FROM sqlite_master m JOIN pragma_table_info(m.name) p " &
                                               "WHERE m.type = 'table' AND upper(p.type) IN ('BIT', 'DATETIME')", database.Connection)
                Using reader As SqliteDataReader = command.ExecuteReader()
                    While reader.Read()
                        columns.Add({reader.GetString(0), reader.GetString(1), reader.GetString(2)})
                    End While
                End Using
            End Using
            For Each column As String() In columns
                For Each trigger As String In {"INSERT", "UPDATE OF [{1}]"}
                    database.NonQuery(String.Format("CREATE TRIGGER [{0}_{1}_" & trigger.Split(" "c)(0) & "] AFTER " & trigger & " ON [{0}] WHEN NEW.[{1}] IS NOT NULL " &
                                                    "BEGIN UPDATE [{0}] SET [{1}] = tsql_convert('{2}', NEW.[{1}]) WHERE rowid = NEW.rowid; END", column))
                Next
            Next
        End Using
    End Sub

    Private Sub NonQuery(sql As String)
        Using command As New SqliteCommand(sql, Connection)
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Converts a value written into a bit or datetime column as SQL Server does: 'True', 'False' and
    ''' numbers to bit; dates in the us_english order (month first) and ISO dates to datetime.
    ''' </summary>
    Private Function Convert(type As String, value As Object) As Object
        Dim text As String = System.Convert.ToString(value, CultureInfo.InvariantCulture).Trim()
        Dim number As Double
        Dim moment As Date
        If type = "BIT" Then
            If text = "" OrElse text.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0L
            If text.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1L
            If Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return If(number = 0, 0L, 1L)
            Failure = New TSqlError(245, "Conversion failed when converting the nvarchar value '" & text & "' to data type bit.")
        Else
            If text = "" Then text = "1900-01-01"
            If Date.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.None, moment) Then Return moment.ToString(DateFormat, CultureInfo.InvariantCulture)
            Failure = New TSqlError(241, "Conversion failed when converting date and/or time from character string.")
        End If
        Throw Failure
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Connection.Dispose()
    End Sub

End Class

''' <summary>
''' An error as SQL Server reports it: its number and message.
''' </summary>
Public Class TSqlError
    Inherits Exception

    Public ReadOnly Number As Integer

    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub

End Class
