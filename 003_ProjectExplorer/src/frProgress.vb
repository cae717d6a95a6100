''' <summary>
''' The marquee bar animates by itself, so no code updates it.
''' </summary>
Public Class frProgress

    ''' <summary>
    ''' Mono hands a timer to the thread whose message queue it was started on, or, when that thread
    ''' has none yet, to the next thread that activates a window. The marquee bar starts its timer as
    ''' it is made, so DoEvents makes this thread's queue first: else a message box on the main thread
    ''' took the timer and invalidated the bar from there while this thread painted it (GDI+
    ''' InvalidParameter in Region.Exclude). A modal dialog disables and enables every enabled form
    ''' from its own thread too, so this dialog, which takes no input, is disabled from the start.
    ''' </summary>
    Public Sub New()
        Application.DoEvents()
        InitializeComponent()
        Enabled = False
    End Sub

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
