Public Class frLog
    Private Shared DesignTimeCaption As String = ""
    Private Sub frLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SqlConnection1.ConnectionString = frMain.CurrentConnectionString
        SqlConnection1.Open()
        If DesignTimeCaption = "" Then DesignTimeCaption = Me.Text
        Me.Text = DesignTimeCaption & " (" + SqlConnection1.DataSource + "-" + SqlConnection1.Database + ")"
        Dim SDR As SqlClient.SqlDataReader = SqlCommand1.ExecuteReader
        While SDR.Read
            ToolStripComboBox1.Items.Add(SDR.GetInt32(0))
        End While
        SDR.Close()
        SqlConnection1.Close()
        ToolStripComboBox1.SelectedText = CurRow
        PJ_StateLogTA1.Connection.ConnectionString = frMain.CurrentConnectionString
        ' Mono's grid, left on its new row while Fill resets the list, shows that row only; as in
        ' frMain, the new row is off during the fill.
        DataGridView1.AllowUserToAddRows = False
        PJ_StateLogTA1.FillByError(PJ_DS1.PJ_StateLog, CurRow)
        DataGridView1.AllowUserToAddRows = True
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        PJ_DS1.PJ_StateLog.Clear()
        ' The typed text is read as the task number; text that is not a number reads as 0, which
        ' no task has.
        DataGridView1.AllowUserToAddRows = False
        PJ_StateLogTA1.FillByError(PJ_DS1.PJ_StateLog, Val(ToolStripComboBox1.Text))
        DataGridView1.AllowUserToAddRows = True
    End Sub

    Private Sub frLog_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Width is pinned to 628 on every resize, so the user can change only the height.
        Me.Width = 628
    End Sub
End Class
