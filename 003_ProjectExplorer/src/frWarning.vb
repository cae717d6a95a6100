''' <summary>
''' Warns that the database behind the main form's error adapter is still empty. When DebugTrace is
''' on, it also notes that debug mode uses extra memory. The button closes it.
''' </summary>
Public Class frWarning

    Private Sub frWarning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label5.Text = "База <" + frMain.PJ_ErrorTA1.Connection.ConnectionString + "> еще пуста."
        If My.Settings.DebugTrace = True Then
            Label3.Text = "(*)Примечание. У вас выбран режим отладки. Он дополнительно расходует память."
            Label4.Text = "его можно отменить параметром <DebugTrace> в конфигурационом файле приложения."
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
