''' <summary>
''' The reminder that the user schedules from ProjectExplorer: "Reminder.exe N" shows task N.
''' The wizard writes the connection string into Reminder.exe.config.
''' </summary>
Public Module Reminder

    Public Sub Main(ByVal Args As String())
        MsgBox(ReminderText(Args, My.Settings.SQLConnectionString), MsgBoxStyle.Information, "Напоминание ProjectExplorer")
    End Sub

    ''' <summary>The text shown for the command-line arguments, read through the connection string.</summary>
    Public Function ReminderText(ByVal Args As String(), ByVal ConnectionString As String) As String
        Dim Task As Integer
        If Args.Length <> 1 OrElse Not Integer.TryParse(Args(0), Task) Then
            Return "Укажите номер задачи единственным параметром: Reminder.exe <номер задачи>"
        End If
        Try
            Using Conn As New SqlClient.SqlConnection(ConnectionString)
                Conn.Open()
                Dim Cmd As New SqlClient.SqlCommand("SELECT TesterDirectComment FROM PJ_Error WHERE i = @i", Conn)
                Cmd.Parameters.AddWithValue("@i", Task)
                Dim Text As Object = Cmd.ExecuteScalar()
                If Text Is Nothing Then Return "Задача <" & Task & "> не найдена."
                Return "Напоминание по задаче <" & Task & ">:" & vbCrLf & vbCrLf & Text.ToString
            End Using
        Catch ex As SqlClient.SqlException
            Return "Нет коннекта с SQL-сервером." & vbCrLf & ex.Message
        End Try
    End Function

End Module
