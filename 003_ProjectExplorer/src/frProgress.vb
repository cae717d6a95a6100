''' <summary>
''' The marquee bar animates by itself, so no code updates it.
''' </summary>
Public Class frProgress

    ''' <summary>
    ''' Its callers end the dialog by aborting its thread. Under Mono an abort that lands inside a
    ''' call to X11 breaks the windows of the other threads (now and then the main window never
    ''' appeared), so the dialog runs in a Finally block, which an abort waits for, and ends
    ''' between two messages once the abort is asked for; an abort that Mono loses, when it comes
    ''' before the thread runs, leaves a thread that no longer keeps the program from ending.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult
        Threading.Thread.CurrentThread.IsBackground = True
        Try
        Finally
            Show()
            While (Threading.Thread.CurrentThread.ThreadState And Threading.ThreadState.AbortRequested) = 0
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Dispose()
        End Try
        Return DialogResult
    End Function

End Class
