''' <summary>
''' Mirrors three mode flags held by frMain into three check boxes on load, and writes each box back
''' to frMain as soon as it changes, so frMain keeps the settings and this form holds none of its
''' own. Setting the boxes in Load also raises their CheckedChanged handlers, which only write the
''' same values back.
''' </summary>
Public Class frMode

    Private Sub frMode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckBox1.Checked = frMain.OneClickMode
        CheckBox2.Checked = My.Forms.frMain.SerialClickMode
        CheckBox3.Checked = My.Forms.frMain.DebugTraceMode
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        frMain.OneClickMode = CheckBox1.Checked

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        My.Forms.frMain.SerialClickMode = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        My.Forms.frMain.DebugTraceMode = CheckBox3.Checked
    End Sub

End Class
