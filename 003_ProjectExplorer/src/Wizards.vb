''' <summary>
''' The system wizards that the program hands work to: packing a folder for an attachment, and
''' scheduling Reminder.exe.
''' </summary>
Public Module Wizards

    ''' <summary>Packs Folder into Folder.ZIP beside it and returns the archive's path.</summary>
    Public Function ZipWizard(ByVal Folder As String) As String
        Dim Archive As String = Folder.TrimEnd(IO.Path.DirectorySeparatorChar) & ".ZIP"
        If IO.File.Exists(Archive) Then IO.File.Delete(Archive)
        IO.Compression.ZipFile.CreateFromDirectory(Folder, Archive)
        Return Archive
    End Function

    ''' <summary>Starts the system's wizard for a new scheduled task.</summary>
    Public Sub ScheduleWizard()
        Process.Start("control.exe", "schedtasks")
    End Sub

End Module
