Imports Xunit

Public Class ReminderTests
    <Fact>
    Public Sub ShowsTheTaskAndTellsWhatIsWrong()
        Dim db As New TestDatabase
        ' Inserted into an empty table, the row is expected to become task 1.
        TestDatabase.Execute(db.ConnectionString, "INSERT INTO PJ_Error (TesterDirectComment, CreateDate) VALUES (N'Позвонить заказчику', '2024-01-01')")
        ' The reminder text is the task number in angle brackets, a blank line, then the tester's
        ' comment.
        Assert.Equal("Напоминание по задаче <1>:" & vbCrLf & vbCrLf & "Позвонить заказчику", Reminder.Reminder.ReminderText({"1"}, db.ConnectionString))
        Assert.Equal("Задача <2> не найдена.", Reminder.Reminder.ReminderText({"2"}, db.ConnectionString))
        ' Non-numeric and missing arguments both get the usage prompt.
        Assert.StartsWith("Укажите номер задачи", Reminder.Reminder.ReminderText({"x"}, db.ConnectionString))
        Assert.StartsWith("Укажите номер задачи", Reminder.Reminder.ReminderText({}, db.ConnectionString))
    End Sub
End Class
