''' <summary>
''' The marquee bar animates by itself, so no code updates it.
''' </summary>
Public Class frProgress

    ''' <summary>
    ''' Its callers end the dialog by aborting its thread. Under Mono that leaves the window on
    ''' the screen, so the form is disposed as the abort unwinds.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult
        Try
            Return MyBase.ShowDialog()
        Finally
            Dispose()
        End Try
    End Function

End Class
