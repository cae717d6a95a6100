''' <summary>
''' Lets the user pick an existing database on the SQL server, or name a new one and a folder for
''' it. When the form closes after Button1, it either just stores the connection string
''' (connect-only mode) or creates the database and runs the table script, then opens Form7. Connect
''' fills the shared ConnectionBuilder from Form1's server and login settings and opens
''' SqlConnection1. CreateBase and ExecOneSQL reuse that builder after switching its catalog. Every
''' failure shows Form1 again and sets Form1.AbortMaster, which later steps check so that they stop.
''' </summary>
Public Class Form6

    ''' <summary>
    ''' Only Button1 sets this to True, and RadioButton1 resets it when a connection fails; closing
    ''' while it is False returns to Form1 with AbortMaster set.
    ''' </summary>
    Dim OK_Press As Boolean = False
    ''' <summary>
    ''' Connect sets the server and credentials, and each step sets InitialCatalog before use:
    ''' master for CreateBase, and ComboBox1.Text for the script blocks and for the string handed to
    ''' Form1.
    ''' </summary>
    Dim ConnectionBuilder As New System.Data.SqlClient.SqlConnectionStringBuilder

    Private Sub Form6_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If OK_Press Then
            If Form1.ConnectOnly Then
                ' Connect runs again so the builder holds Form1's current credentials; the opened
                ' connection is only a test and is closed at once. The catalog is set afterwards,
                ' so the stored string names the chosen database.
                If Connect() Then
                    SqlConnection1.Close()
                    ConnectionBuilder.InitialCatalog = ComboBox1.Text
                    Form1.SqlConnectionString = ConnectionBuilder.ConnectionString
                    Dim T As New Form7
                    T.Show()
                Else
                    Form1.Visible = True
                    Form1.AbortMaster = True
                End If
            Else
                If Connect() Then
                    SqlConnection1.Close()

                    If RadioButton2.Checked Then
                        ' The progress dialog gets its own thread, since ShowDialog blocks it
                        ' while this thread runs the SQL; Abort ends that thread once the steps
                        ' finish.
                        Dim PrgTTrd As New System.Threading.Thread(AddressOf ProgressShow)
                        Application.DoEvents()
                        PrgTTrd.Start()
                        ' The database must exist first, because every script block opens a
                        ' connection to the chosen catalog, which is the new database. When it
                        ' cannot be created, no block runs.
                        ComboBox1.SelectedIndex = ComboBox1.Items.Add(TextBox1.Text)
                        CreateBase()
                        ParseSQLBatch()
                        PrgTTrd.Abort()
                        ' A failed step has reported itself and shown Form1 again.
                        If Form1.AbortMaster Then Exit Sub
                        MsgBox("Необходимая для работы структура SQL-данных успешно создана.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Мастер настройки ProjectExplorer")
                    Else
                        Dim PrgTTrd As New System.Threading.Thread(AddressOf ProgressShow)
                        Application.DoEvents()
                        PrgTTrd.Start()
                        ParseSQLBatch()
                        PrgTTrd.Abort()
                        ' A failed step has reported itself and shown Form1 again.
                        If Form1.AbortMaster Then Exit Sub
                        MsgBox("Необходимая для работы структура SQL-данных успешно создана.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Мастер настройки ProjectExplorer")
                    End If

                    ' Reached only when no step failed, so the stored string points at the
                    ' database that was just created or chosen.
                    ConnectionBuilder.InitialCatalog = ComboBox1.Text
                    Form1.SqlConnectionString = ConnectionBuilder.ConnectionString
                    Dim T As New Form7
                    T.Show()
                Else
                    Form1.Visible = True
                    Form1.AbortMaster = True
                End If
            End If
        Else
            Form1.Visible = True
            Form1.AbortMaster = True
        End If
    End Sub


    Public Sub ParseSQLBatch()
        Dim SQL_BATCH As String

        ' The table script is chosen to match the SQL Server version flag set on Form1.
        If Form1.SqlVersion2005 Then
            SQL_BATCH = My.Resources.CreateTables2005
        Else
            SQL_BATCH = My.Resources.CreateTables2000
        End If

        ' Every uppercase "GO" becomes a "~" and the text is split there, so the script must
        ' contain no "~" and no "GO" other than its separators. For example, "A GO B GO" gives "A
        ' ", " B " and an empty last piece.
        Dim SplitString As String() = SQL_BATCH.Replace("GO", "~").Split("~"c)

        For Each SingSQL As String In SplitString
            ' Empty pieces, such as the one after a trailing GO, are skipped, and so is every
            ' piece after a step that failed.
            If SingSQL <> "" AndAlso Not Form1.AbortMaster Then ExecOneSQL(SingSQL)
        Next
    End Sub

    ''' <summary>
    ''' Runs one script block against the catalog named in ComboBox1 on a freshly opened connection.
    ''' A SqlException reports the error and sets AbortMaster, which stops the loop in
    ''' ParseSQLBatch; other exception types are not caught here.
    ''' </summary>
    Private Sub ExecOneSQL(ByVal OneCommand As String)
        ConnectionBuilder.InitialCatalog = ComboBox1.Text
        ' The cursor is saved so the Finally block can restore it on both success and failure.
        Dim SavePointer = Cursor
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Application.DoEvents()
        SqlCommand1.CommandText = OneCommand
        SqlConnection1.ConnectionString = ConnectionBuilder.ConnectionString
        Try
            SqlConnection1.Open()
            SqlCommand1.ExecuteNonQuery()
            SqlConnection1.Close()
        Catch Ex As Data.SqlClient.SqlException
            MsgBox("Не удалось создать структуру данных, необходимую для работы программы." & vbCrLf & _
                   "(" & ConnectionBuilder.ConnectionString & ")" & vbCrLf & _
                   Ex.Procedure & ":" & CStr(Ex.Number) & vbCrLf & Ex.Message & vbCrLf & _
                   "SQL-cтруктуру легко создать и вручную, выполнив соответствующий скрипт из ресуров этой сборки." & vbCrLf & vbCrLf & _
                   "(*)Примечание. Выделение ресурсов из сборки можно сделать например инструментом <Reflector for .NET>," & vbCrLf & _
                   "бесплатно доступным с http://www.tools.example/dotnet/", _
                   MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "SQL Connection")
            Form1.Visible = True
            Form1.AbortMaster = True
        Finally
            ' A failed command leaves the connection open; the next block must be able to reuse it.
            SqlConnection1.Close()
            Cursor = SavePointer
        End Try
    End Sub

    ''' <summary>
    ''' Fills in the version-specific CREATE DATABASE template with the name from TextBox1 and the
    ''' chosen folder, then runs it against master.
    ''' </summary>
    Private Sub CreateBase()
        ' CREATE DATABASE тоже SQL-команда, знач его можно выполнять и обычными SQL-командами
        ConnectionBuilder.InitialCatalog = "master"            ' Коннектимся к master-базе - все базы найдутся

        Dim SQLCommand As String
        If Form1.SqlVersion2005 Then
            SQLCommand = My.Resources.CreateDatabase2005
            ' Only the bracketed name is matched, so PJ_Data and PJ_Log are left intact for the
            ' replacements below.
            SQLCommand = SQLCommand.Replace("[PJ]", "[" & TextBox1.Text & "]")
            ' The template's database name, fixed folder and logical file names are rewritten. For
            ' example, the name "Proj" gives Proj_Data and Proj_Log in the folder chosen with Button2.
            SQLCommand = SQLCommand.Replace("D:\SQL", FolderBrowserDialog1.SelectedPath)
            SQLCommand = SQLCommand.Replace("PJ_Data", TextBox1.Text & "_Data")
            SQLCommand = SQLCommand.Replace("PJ_Log", TextBox1.Text & "_Log")
        Else
            SQLCommand = My.Resources.CreateDatabase2000
            SQLCommand = SQLCommand.Replace("[PE]", "[" & TextBox1.Text & "]")
            ' The 2000 template uses its own placeholders ([PE], E:\BASE, PE_Data, PE_Log), so the
            ' name "Proj" turns PE_Data into Proj_Data.
            SQLCommand = SQLCommand.Replace("E:\BASE", FolderBrowserDialog1.SelectedPath)
            SQLCommand = SQLCommand.Replace("PE_Data", TextBox1.Text & "_Data")
            SQLCommand = SQLCommand.Replace("PE_Log", TextBox1.Text & "_Log")
        End If

        Dim SavePointer = Cursor
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Application.DoEvents()
        SqlCommand1.CommandText = SQLCommand
        SqlConnection1.ConnectionString = ConnectionBuilder.ConnectionString
        Try
            SqlConnection1.Open()
            SqlCommand1.ExecuteNonQuery()
            SqlConnection1.Close()
            MsgBox("Новая база успешно создана.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Мастер настройки ProjectExplorer")
        Catch Ex As Data.SqlClient.SqlException
            MsgBox("Не удалось создать новую базу." & vbCrLf & "(" & ConnectionBuilder.ConnectionString & ")" & vbCrLf & _
                   Ex.Procedure & ":" & CStr(Ex.Number) & vbCrLf & Ex.Message & vbCrLf & _
                   "SQL-cтруктуру, необходимую для работы программы можно создать и в существующей базе.", _
                   MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "SQL Connection")
            Form1.Visible = True
            Form1.AbortMaster = True
        Finally
            ' A failed command leaves the connection open; the next block must be able to reuse it.
            SqlConnection1.Close()
            Cursor = SavePointer
        End Try
    End Sub

    ''' <summary>
    ''' In connect-only mode the new-database controls are disabled, which leaves choosing an
    ''' existing database as the only option.
    ''' </summary>
    Private Sub Form6_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Form1.ConnectOnly Then
            RadioButton2.Enabled = False
            TextBox1.Enabled = False
            Button2.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OK_Press = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' New-database mode: the name and folder inputs are enabled, and the list of existing
    ''' databases is disabled.
    ''' </summary>
    Private Sub RadioButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        TextBox1.Enabled = True
        Button2.Enabled = True
        ComboBox1.Enabled = False
    End Sub

    ''' <summary>
    ''' ConnectionBuilder.Clear drops any earlier catalog, so Connect rebuilds the builder without
    ''' one before the server's databases are listed.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        ConnectionBuilder.Clear()
        TextBox1.Enabled = False
        Button2.Enabled = False
        ComboBox1.Enabled = True

        If Connect() Then
            ComboBox1.Items.Clear()
            ' SqlCommand1 runs with whatever CommandText it currently holds, and the first column
            ' of each row becomes an entry in ComboBox1.
            Dim DR As Data.SqlClient.SqlDataReader = SqlCommand1.ExecuteReader
            While DR.Read
                ComboBox1.Items.Add(DR.Item(0))
            End While
            DR.Close()
            SqlConnection1.Close()
        Else
            ' A failed connection closes the form as if it had been cancelled, so the closing
            ' handler returns to Form1.
            OK_Press = False
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' On success the connection is left open and the caller must close it. InitialCatalog is not
    ''' touched here, so the last catalog set stays in the string.
    ''' </summary>
    Private Function Connect() As Boolean
        ConnectionBuilder.DataSource = Form1.SqlServerName
        If Form1.SqlAutentification Then
            ConnectionBuilder.IntegratedSecurity = True
        Else
            ConnectionBuilder.IntegratedSecurity = False
            ConnectionBuilder.UserID = Form1.SqlLogin
            ConnectionBuilder.Password = Form1.SqlPass
        End If
        SqlConnection1.ConnectionString = ConnectionBuilder.ConnectionString

        Dim SavePointer = Cursor
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Application.DoEvents()
        Try
            SqlConnection1.Open()
        Catch Ex As Data.SqlClient.SqlException
            MsgBox("Не удалось установить коннект с SQL-сервером. " & vbCrLf & _
                   "(" & ConnectionBuilder.ConnectionString & ")" & vbCrLf & _
                   "Попробуйте сначала.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Мастер настройки ProjectExplorer")
            ' Finally still runs after this Return, so the cursor is restored on failure as well.
            Return False
        Finally
            Cursor = SavePointer
        End Try
        MsgBox("Есть коннект с SQL-сервером." & vbCrLf & _
               "(" & ConnectionBuilder.ConnectionString & ")", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Мастер настройки ProjectExplorer")
        Return True
    End Function

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' CreateBase later reads SelectedPath as the folder for the data and log files.
        FolderBrowserDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread started by the closing handler; ShowDialog keeps that thread busy
    ''' until it is aborted.
    ''' </summary>
    Private Sub ProgressShow()
        Dim T As New frProgress
        T.ShowDialog()
    End Sub

End Class
