''' <summary>
''' On button click, passes the typed text to FillByOnName into frMain.FindNameKey. When ch1 is
''' checked, it also passes it to FillOnComment into FindComKey. It then closes the form.
''' </summary>
Public Class frFind

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frMain.FindTableAdapter1.FillByOnName(frMain.FindNameKey, Me.TextBox1.Text)

        If Me.ch1.Checked Then
            frMain.FindTableAdapter1.FillOnComment(frMain.FindComKey, Me.TextBox1.Text)

        End If
        Me.Close()

    End Sub
End Class
