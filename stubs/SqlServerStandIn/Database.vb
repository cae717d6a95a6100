' Part of the SQL Server stand-in (see Program.vb): databases as SQLite files, and T-SQL made SQLite's.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>A SQL Server error: its number and message go to the client in an ERROR token.</summary>
Public Class SqlError
    Inherits Exception
    Public ReadOnly Number As Integer

    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class

Public Enum ColumnKind
    Int
    BigInt
    Float
    DateTime
    Text
    Binary
End Enum

Public Class ResultTable
    Public ReadOnly Names As New List(Of String)
    Public ReadOnly Types As New List(Of ColumnKind)
    Public ReadOnly Rows As New List(Of Object())
End Class

Public Class Outcome
    Public Result As ResultTable
    Public RowsAffected As Integer = -1
End Class

''' <summary>Dates are kept as text that sorts as it reads.</summary>
Public Module SqlValues
    Public ReadOnly Epoch As New Date(1900, 1, 1)

    Public Function FromDate(d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function

    Public Function ToDate(value As Object) As Date
        If TypeOf value Is Date Then Return CDate(value)
        Return Date.Parse(CStr(value), CultureInfo.InvariantCulture)
    End Function
End Module

''' <summary>The data folder: one SQLite file a database, master always there.</summary>
Public Module Databases
    Public Folder As String
    ''' <summary>SQLite runs one statement at a time for all connections.</summary>
    Public ReadOnly Gate As New Object

    Public Sub Init(folder As String)
        Databases.Folder = folder
        IO.Directory.CreateDirectory(folder)
        If Not Exists("master") Then Create("master")
    End Sub

    Public Function Names() As List(Of String)
        Return IO.Directory.GetFiles(Folder, "*.sqlite").Select(Function(f) IO.Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n).ToList
    End Function

    Public Function Exists(name As String) As Boolean
        Return Names().Any(Function(n) n.Equals(name, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Sub Create(name As String)
        SyncLock Gate
            If Exists(name) Then Throw New SqlError(1801, "Database '" & name & "' already exists. Choose a different database name.")
            Using c As New SqliteConnection("Data Source=" & IO.Path.Combine(Folder, name & ".sqlite"))
                c.Open()
            End Using
        End SyncLock
    End Sub

    Public Function Open(name As String) As Database
        Return New Database(Names().First(Function(n) n.Equals(name, StringComparison.OrdinalIgnoreCase)))
    End Function
End Module

Public Class Database
    Implements IDisposable
    Public ReadOnly Name As String
    Private ReadOnly Connection As SqliteConnection

    Public Sub New(name As String)
        Me.Name = name
        Connection = New SqliteConnection("Data Source=" & IO.Path.Combine(Databases.Folder, name & ".sqlite"))
        Connection.Open()
        Connection.CreateFunction("datediff", Function(unit As String, a As Object, b As Object) DateDiff(unit, a, b))
        Connection.CreateFunction("charindex", Function(find As String, inText As String) As Object
                                                   If find Is Nothing OrElse inText Is Nothing Then Return Nothing
                                                   If find = "" Then Return 0L
                                                   Return CLng(inText.IndexOf(find, StringComparison.OrdinalIgnoreCase) + 1)
                                               End Function)
        Using c = Connection.CreateCommand()
            c.CommandText = "PRAGMA foreign_keys = ON"
            c.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>T-SQL's DATEDIFF: the number of unit boundaries crossed from a to b.</summary>
    Private Shared Function DateDiff(unit As String, a As Object, b As Object) As Object
        If a Is Nothing OrElse b Is Nothing Then Return Nothing
        Dim from = ToDate(a), till = ToDate(b)
        Select Case unit.ToLowerInvariant
            Case "dd", "d", "day" : Return CLng((till.Date - from.Date).TotalDays)
            Case "hh", "hour" : Return CLng(Math.Floor((till - from.Date).TotalHours) - Math.Floor((from - from.Date).TotalHours))
            Case "mi", "n", "minute" : Return CLng(Math.Floor((till - from.Date).TotalMinutes) - Math.Floor((from - from.Date).TotalMinutes))
            ' Every unit other than day, hour and minute counts seconds here, so DATEDIFF(month,
            ' ...) or DATEDIFF(year, ...) gives a number of seconds. SQL Server instead counts the
            ' month or year boundaries crossed.
            Case Else : Return CLng(Math.Floor((till - from.Date).TotalSeconds) - Math.Floor((from - from.Date).TotalSeconds))
        End Select
    End Function

    Public Function Execute(statement As String, parameters As Dictionary(Of String, Object)) As Outcome
        Dim m = Regex.Match(statement, "^\s*CREATE\s+DATABASE\s+\[?(\w+)\]?", RegexOptions.IgnoreCase)
        ' Only the database name is taken from CREATE DATABASE, and any file or collation clauses
        ' after it are ignored, where SQL Server would apply them.
        If m.Success Then Databases.Create(m.Groups(1).Value) : Return New Outcome
        If Regex.IsMatch(statement, "^\s*exec(ute)?\s+sp_databases\s*$", RegexOptions.IgnoreCase) Then Return DatabaseList()

        SyncLock Gate
            Using command = Connection.CreateCommand()
                command.CommandText = SqlText.Translate(statement)
                For Each p In parameters
                    If command.CommandText.IndexOf(p.Key, StringComparison.OrdinalIgnoreCase) >= 0 Then command.Parameters.AddWithValue(p.Key, p.Value)
                Next
                Try
                    Using reader = command.ExecuteReader()
                        Dim outcome As New Outcome
                        If reader.FieldCount > 0 Then outcome.Result = ReadAll(reader)
                        outcome.RowsAffected = reader.RecordsAffected
                        Return outcome
                    End Using
                Catch ex As SqliteException
                    Throw New SqlError(ErrorNumber(ex.Message), ex.Message)
                End Try
            End Using
        End SyncLock
    End Function

    ''' <summary>SQL Server's numbers for the errors that SQLite reports.</summary>
    Private Shared Function ErrorNumber(message As String) As Integer
        If message.Contains("FOREIGN KEY") Then Return 547
        If message.Contains("UNIQUE") Then Return 2627
        If message.Contains("no such table") Then Return 208
        If message.Contains("no such column") Then Return 207
        If message.Contains("already exists") Then Return 2714
        If message.Contains("syntax error") Then Return 102
        If message.Contains("NOT NULL") Then Return 515
        ' An SQLite error that matches none of the texts above is reported as 50000, whereas SQL
        ' Server gives each such error its own number.
        Return 50000
    End Function

    Private Shared Function DatabaseList() As Outcome
        Dim result As New ResultTable
        result.Names.AddRange({"DATABASE_NAME", "DATABASE_SIZE", "REMARKS"})
        result.Types.AddRange({ColumnKind.Text, ColumnKind.Int, ColumnKind.Text})
        For Each dbName In Databases.Names()
            result.Rows.Add({dbName, CInt(New IO.FileInfo(IO.Path.Combine(Databases.Folder, dbName & ".sqlite")).Length \ 1024), DBNull.Value})
        Next
        Return New Outcome With {.Result = result}
    End Function

    ''' <summary>Column types come from the declared types, else from the values.</summary>
    Private Shared Function ReadAll(reader As SqliteDataReader) As ResultTable
        Dim result As New ResultTable
        While reader.Read()
            Dim row(reader.FieldCount - 1) As Object
            reader.GetValues(row)
            result.Rows.Add(row)
        End While
        For column As Integer = 0 To reader.FieldCount - 1
            Dim c = column
            result.Names.Add(reader.GetName(c))
            Dim declared As String = ""
            Try
                declared = If(reader.GetDataTypeName(c), "").ToLowerInvariant
            Catch ex As InvalidOperationException
            End Try
            Dim values = result.Rows.Select(Function(r) r(c)).Where(Function(v) Not TypeOf v Is DBNull).ToList
            ' Without a declared type the reader names the storage class of the current value, BLOB past the last row.
            If declared = "blob" AndAlso Not values.Any(Function(v) TypeOf v Is Byte()) Then declared = ""
            Dim kind As ColumnKind
            If declared.Contains("date") OrElse declared.Contains("time") Then
                kind = ColumnKind.DateTime
            ElseIf declared.Contains("char") OrElse declared.Contains("text") OrElse declared.Contains("clob") Then
                kind = ColumnKind.Text
            ElseIf declared.Contains("binary") OrElse declared.Contains("image") OrElse declared.Contains("blob") Then
                kind = ColumnKind.Binary
            ElseIf declared.Contains("real") OrElse declared.Contains("float") OrElse declared.Contains("double") Then
                kind = ColumnKind.Float
            ElseIf declared = "bigint" Then
                kind = ColumnKind.BigInt
            ElseIf declared.Contains("int") OrElse declared = "bit" Then
                kind = ColumnKind.Int
            ElseIf values.Count = 0 OrElse values.All(Function(v) TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue) Then
                kind = ColumnKind.Int
            ElseIf values.All(Function(v) TypeOf v Is Long) Then
                kind = ColumnKind.BigInt
            ElseIf values.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then
                kind = ColumnKind.Float
            ElseIf values.All(Function(v) TypeOf v Is Byte()) Then
                kind = ColumnKind.Binary
            Else
                kind = ColumnKind.Text
            End If
            result.Types.Add(kind)
        Next
        Return result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Connection.Dispose()
    End Sub
End Class

''' <summary>T-SQL text: cut into statements, and each made SQLite's.</summary>
Public Module SqlText
    Private ReadOnly Starters As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "EXEC", "EXECUTE", "SET"}

    ''' <summary>Cuts at semicolons, and before a keyword that starts a statement where T-SQL
    ''' separates statements by white space alone (INSERT ... VALUES (...) SELECT ...).</summary>
    Public Function Split(sql As String) As List(Of String)
        Dim result As New List(Of String)
        Dim start As Integer = 0, depth As Integer = 0, i As Integer = 0
        Dim first As String = Nothing, previous As String = Nothing, hasValues As Boolean = False
        Dim cut = Sub(at As Integer)
                      Dim s = sql.Substring(start, at - start).Trim
                      If s <> "" Then result.Add(s)
                      start = at : first = Nothing : previous = Nothing : hasValues = False
                  End Sub
        While i < sql.Length
            Dim ch = sql(i)
            If ch = "'"c OrElse ch = "["c OrElse ch = """"c Then
                Dim close = If(ch = "["c, "]"c, ch)
                i += 1
                While i < sql.Length
                    If sql(i) = close Then
                        If i + 1 < sql.Length AndAlso sql(i + 1) = close AndAlso close <> "]"c Then i += 1 Else Exit While
                    End If
                    i += 1
                End While
                previous = "'" : i += 1
            ElseIf ch = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
                While i < sql.Length AndAlso sql(i) <> vbLf : i += 1 : End While
            ElseIf ch = "/"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "*"c Then
                Dim close = sql.IndexOf("*/", i + 2)
                i = If(close < 0, sql.Length, close + 2)
            ElseIf ch = ";"c AndAlso depth = 0 Then
                cut(i) : i += 1 : start = i
            ElseIf Char.IsLetter(ch) OrElse ch = "_"c OrElse ch = "@"c Then
                Dim j = i
                While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "@"c OrElse sql(j) = "#"c) : j += 1 : End While
                Dim word = sql.Substring(i, j - i).ToUpperInvariant
                If depth = 0 AndAlso first IsNot Nothing AndAlso Starters.Contains(word) AndAlso StartsStatement(word, first, previous, hasValues) Then cut(i)
                If depth = 0 Then
                    If first Is Nothing Then first = word
                    If word = "VALUES" Then hasValues = True
                End If
                previous = word : i = j
            Else
                If ch = "("c Then depth += 1
                If ch = ")"c Then depth -= 1
                If Not Char.IsWhiteSpace(ch) Then previous = ch.ToString
                i += 1
            End If
        End While
        cut(sql.Length)
        Return result
    End Function

    Private Function StartsStatement(word As String, first As String, previous As String, hasValues As Boolean) As Boolean
        If previous = "ON" OrElse previous = "FOR" Then Return False
        Select Case word
            Case "SELECT"
                If {"UNION", "ALL", "EXCEPT", "INTERSECT", "AS", "("}.Contains(previous) Then Return False
                If first = "INSERT" Then Return hasValues
                Return first <> "CREATE" AndAlso first <> "ALTER"
            Case "SET" : Return first <> "UPDATE"
            Case Else : Return True
        End Select
    End Function

    ''' <summary>The T-SQL that this project sends, in SQLite's words.</summary>
    Public Function Translate(statement As String) As String
        Dim s = Regex.Replace(statement, "(?<![\w'])N'", "'")
        s = Regex.Replace(s, "\bscope_identity\s*\(\s*\)", "last_insert_rowid()", RegexOptions.IgnoreCase)
        ' The identity's seed and increment are dropped, so AUTOINCREMENT numbers rows from 1 by
        ' steps of 1 whatever IDENTITY(seed, increment) says. SQL Server starts at the seed and
        ' adds the increment.
        s = Regex.Replace(s, "\bint\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)(\s+NOT\s+NULL)?(\s+PRIMARY\s+KEY(\s+(NON)?CLUSTERED)?)?", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\(\s*max\s*\)", "", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\bdatediff\s*\(\s*(\w+)\s*,", "datediff('$1',", RegexOptions.IgnoreCase)
        Return s
    End Function
End Module
