''' <summary>
''' First step of the wizard and its shared state: the server, the authentication, the server
''' version and the mode that the user chose here, read and written by the later steps.
''' </summary>
Public Class Form1

    Public Shared SqlServerName As String
    ''' <summary>True for Windows authentication; SqlLogin and SqlPass are then not used.</summary>
    Public Shared SqlAutentification As Boolean
    Public Shared SqlLogin As String
    Public Shared SqlPass As String
    ''' <summary>Chooses the 2005 scripts; False chooses the 2000 ones.</summary>
    Public Shared SqlVersion2005 As Boolean
    ''' <summary>Only connect to an existing database: no script runs.</summary>
    Public Shared ConnectOnly As Boolean
    ''' <summary>Set by a step that failed or was closed; Form8 reports it.</summary>
    Public Shared AbortMaster As Boolean
    ''' <summary>The connection string that Form6 made and Form7 writes into the .config files.</summary>
    Public Shared SqlConnectionString As String

    ''' <summary>Takes the user's choices, hides this step and opens Form6.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SqlServerName = txServer.Text
        SqlAutentification = rbWindows.Checked
        SqlLogin = txLogin.Text
        SqlPass = txPass.Text
        SqlVersion2005 = rb2005.Checked
        ConnectOnly = chConnectOnly.Checked
        AbortMaster = False
        Me.Visible = False
        Dim T As New Form6
        T.Show()
    End Sub
End Class
