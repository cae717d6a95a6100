' Lets the user pick an icon file and a name, then inserts both into one of three tables, each
' through its own table adapter, chosen by a radio button. btIcon_Click leaves the 16×16 icon
' bytes in IconStream, and btOK_Click reads them from there.
Imports ComboLib

Public Class frNew
    ''' <summary>
    ''' Empty until an icon is picked, which btOK_Click treats as no icon.
    ''' </summary>
    Private IconStream As New System.IO.MemoryStream
    Private CurrentErr As Integer

    Sub New(ByVal ErrNumber As Integer)
        MyBase.New()
        InitializeComponent()
        CurrentErr = ErrNumber
        ' Each adapter uses frMain's current connection.
        PJ_ErrorTypeTA1.Connection.ConnectionString = frMain.CurrentConnectionString
        PJ_ProgTA1.Connection.ConnectionString = frMain.CurrentConnectionString
        PJ_ProjectTA1.Connection.ConnectionString = frMain.CurrentConnectionString
    End Sub

    Private Sub btIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btIcon.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "*.ico | *.ico"
        OpenFileDialog1.ShowDialog()
        ' FileName was cleared before the dialog opened, so cancelling leaves it empty and keeps
        ' any earlier icon.
        If OpenFileDialog1.FileName.Length = 0 Then
            Exit Sub
        End If
        Dim img As New System.Drawing.Icon(OpenFileDialog1.FileName)
        Dim img16 As New System.Drawing.Icon(img, 16, 16)
        img.Dispose()
        ' The previous bitmap is disposed before it is replaced.
        If btIcon.Image IsNot Nothing Then btIcon.Image.Dispose()
        btIcon.Image = img16.ToBitmap
        ' An icon picked before is replaced whole, whatever its length.
        IconStream.SetLength(0)
        img16.Save(IconStream)
        img16.Dispose()
        IconStream.Position = 0
    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        ' The first checked radio button wins; if none is checked, nothing is inserted and the
        ' form still closes.
        Select Case True
            Case rbErrorTYpe.Checked
                ' A missing icon or name returns early and keeps the form open.
                If IconStream.Length = 0 Or txName.Text = "" Then
                    Exit Sub
                End If
                PJ_ErrorTypeTA1.Insert(txName.Text, IconStream.ToArray)
                Icon3.OnNew = Icon3.RefreshType.OnErr

            Case rbProg.Checked
                If IconStream.Length = 0 Or txName.Text = "" Then
                    Exit Sub
                End If
                PJ_ProgTA1.Insert(txName.Text, IconStream.ToArray)
                Icon3.OnNew = Icon3.RefreshType.OnProg

            Case rbProject.Checked
                If IconStream.Length = 0 Or txName.Text = "" Then
                    Exit Sub
                End If
                PJ_ProjectTA1.Insert(txName.Text, IconStream.ToArray)
                Icon3.OnNew = Icon3.RefreshType.OnPro


        End Select
        Me.Close()

    End Sub
End Class
