''' <summary>
''' The system wizards that the program hands work to: packing a folder for an attachment, and
''' scheduling Reminder.exe.
''' </summary>
Public Module Wizards

    ''' <summary>
    ''' Packs Folder into Folder.ZIP beside it and returns the archive's path at once. As with the
    ''' system's own wizard, the archive is written after the call returns: the caller watches for it.
    ''' </summary>
    Public Function ZipWizard(ByVal Folder As String) As String
        Dim Archive As String = Folder.TrimEnd(IO.Path.DirectorySeparatorChar) & ".ZIP"
        Dim Packer As New Threading.Thread(Sub()
                                               Threading.Thread.Sleep(500)
                                               If IO.File.Exists(Archive) Then IO.File.Delete(Archive)
                                               IO.Compression.ZipFile.CreateFromDirectory(Folder, Archive)
                                           End Sub)
        Packer.Start()
        Return Archive
    End Function

    ''' <summary>Starts the system's wizard for a new scheduled task.</summary>
    Public Sub ScheduleWizard()
        Process.Start("control.exe", "schedtasks")
    End Sub

End Module
