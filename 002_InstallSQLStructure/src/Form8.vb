''' <summary>
''' Last step: tells whether the setup succeeded (Form1.AbortMaster) and ends the wizard.
''' </summary>
Public Class Form8

    Private Sub Form8_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Form1.AbortMaster Then
            Label1.Text = "Настройка не завершена: один из шагов мастера не удался." & vbCrLf & _
                          "Запустите мастер снова."
        Else
            Label1.Text = "Настройка успешно завершена." & vbCrLf & _
                          "Теперь можно запускать ProjectExplorer."
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>Ends the wizard, and the hidden Form1 with it.</summary>
    Private Sub Form8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub
End Class
