Imports System.Data.SqlClient

''' <summary>A fresh database on the SQL Server stand-in that .ci/run starts, made by a CreateTables script.</summary>
Public Class TestDatabase
    Public Const Server As String = "Data Source=127.0.0.1;User ID=sa;Password=StandIn1"
    ''' <summary>
    ''' Twelve hex digits of a new GUID give each instance its own database, with a name that needs
    ''' no quoting in CREATE DATABASE.
    ''' </summary>
    Public ReadOnly Name As String = "T" & Guid.NewGuid.ToString("N").Substring(0, 12)
    Public ReadOnly ConnectionString As String = Server & ";Initial Catalog=" & Name

    Public Sub New()
        Me.New("CreateTables2005")
    End Sub

    Public Sub New(script As String)
        ' Uses the server-level connection, as the catalog does not exist yet.
        Execute(Server, "CREATE DATABASE " & Name)
        Dim path = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "002_InstallSQLStructure", "src", "Resources", script & ".sql")
        ' SqlCommand takes no GO separators, so the script is split on them and blank pieces are
        ' skipped.
        For Each block In IO.File.ReadAllText(path).Split({"GO"}, StringSplitOptions.RemoveEmptyEntries)
            If block.Trim <> "" Then Execute(ConnectionString, block)
        Next
    End Sub

    Public Shared Function Execute(connection As String, sql As String) As Object
        Using c As New SqlConnection(connection)
            c.Open()
            ' Returns the first column of the first row, or Nothing when no row comes back.
            Return New SqlCommand(sql, c).ExecuteScalar
        End Using
    End Function
End Class
