''' <summary>
''' Fills DataGridView1 with one row per frMain.DebugTrace item, taken in order from index 1 to
''' Count.
''' </summary>
Public Class frDebugStackTrace
    Private Sub frDebugStackTrace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With frMain.DebugTrace
            For i As Integer = 1 To .Count

                Me.DataGridView1.Rows.Add(.Item(i))

            Next
        End With
    End Sub
End Class
