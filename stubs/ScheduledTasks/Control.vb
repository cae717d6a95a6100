' Stand-in for Windows' Control Panel command "control.exe schedtasks", which opens the Scheduled
' Task Wizard. This machine has no Windows task scheduler: the stand-in says so and ends, so that
' ProjectExplorer's Remind command runs on to its own message. Built into bin/ as control.exe.
Module Control

    Function Main(ByVal Args As String()) As Integer
        Console.WriteLine("Scheduled Tasks stand-in (" & String.Join(" ", Args) & "): this machine has no Windows task scheduler.")
        Console.WriteLine("Schedule Reminder.exe with the task number by other means, for example cron.")
        Return 0
    End Function

End Module
