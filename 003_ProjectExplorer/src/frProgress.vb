''' <summary>
''' The marquee bar animates by itself, so no code updates it.
''' </summary>
Public Class frProgress

    ''' <summary>
    ''' Its callers end the dialog by aborting its thread. Under Mono a modal dialog disables the
    ''' forms of every thread and the abort skips both their enabling and the window's end, so
    ''' both are done here as the abort unwinds; and an abort that Mono loses, when it comes
    ''' before the thread runs, leaves a thread that no longer keeps the program from ending.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult
        Threading.Thread.CurrentThread.IsBackground = True
        Dim EnabledForms As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(F) F.Enabled).ToList
        Try
            Return MyBase.ShowDialog()
        Finally
            Dispose()
            For Each F As Form In EnabledForms
                F.Enabled = True
            Next
        End Try
    End Function

End Class
