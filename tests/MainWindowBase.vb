Imports System.Windows.Forms
Imports Microsoft.Win32
Imports ProjectExplorer
Imports Xunit

''' <summary>frMain as the program joins it: its default instance, against a database on the stand-in.</summary>
Public MustInherit Class MainWindowBase
    Implements IDisposable
    ''' <summary>
    ''' Created before the database and the window, so its timer is already ticking when the first
    ''' message box appears; Dispose stops it last.
    ''' </summary>
    Protected ReadOnly Boxes As New Dialogs
    Protected ReadOnly Db As New TestDatabase
    Protected Main As frMain

    Public Sub New()
        ' Each test class instance gets its own TestDatabase, filled here with the two icon rows
        ' per table before any test opens the window.
        AddIcons(Db.ConnectionString)
    End Sub

    ''' <summary>Two error types, programmers and projects, each with an icon.</summary>
    Protected Shared Sub AddIcons(connection As String)
        Dim types As New DS_Definition.PJ_DSTableAdapters.PJ_ErrorTypeTableAdapter
        Dim progs As New DS_Definition.PJ_DSTableAdapters.PJ_ProgTableAdapter
        Dim projects As New DS_Definition.PJ_DSTableAdapters.PJ_ProjectTableAdapter
        ' Points each adapter's own connection at the given database, so the same routine also
        ' fills the extra database that one test creates.
        types.Connection.ConnectionString = connection
        progs.Connection.ConnectionString = connection
        projects.Connection.ConnectionString = connection
        ' Two rows per table, each stored with the same blank icon. The tests then choose them by
        ' keys 1 and 2.
        For Each name In {"First", "Second"}
            types.Insert(name, Icon)
            progs.Insert(name, Icon)
            projects.Insert(name, Icon)
        Next
    End Sub

    ''' <summary>A 16x16 icon, as frNew stores it.</summary>
    Public Shared ReadOnly Property Icon As Byte()
        Get
            ' Each Get builds a new array. Tests therefore compare icons by content, as the
            ' Assert.Equal on the grid cell does.
            Dim stream As New IO.MemoryStream
            Using bitmap As New Drawing.Bitmap(16, 16)
                Drawing.Icon.FromHandle(bitmap.GetHicon).Save(stream)
            End Using
            Return stream.ToArray
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing the My.Forms default instance makes the next access create a new frMain.
        ' Without it, a later test would get this test's disposed window.
        Global.ProjectExplorer.My.MyProject.Forms.frMain = Nothing
        ' Disposes frMain and any dialog the test left open.
        Dialogs.CloseAll()
        Boxes.Dispose()
    End Sub

    ''' <summary>Starts the main window on Db, after a first start if this machine has had none.</summary>
    Protected Function Open() As frMain
        ' A missing TrialCount sends the program down its first-start path. FirstStart runs that
        ' path once, and its message is cleared so each test sees only its own boxes.
        If Registry.LocalMachine.GetValue("TrialCount") Is Nothing Then
            FirstStart()
            Boxes.Texts.Clear()
        End If
        ' These shared fields outlive a window, so they are set before the default instance below
        ' is created and loads.
        frMain.StopRequest = False
        frMain.CurrentConnectionString = Db.ConnectionString
        Main = Global.ProjectExplorer.My.MyProject.Forms.frMain
        Main.Show()
        ' Lets the messages queued by Show run, so the grid is filled before the test looks at it.
        Application.DoEvents()
        Return Main
    End Function

    ''' <summary>
    ''' The parameters go project, programmer, type, while the SQL column order is type, project,
    ''' programmer.
    ''' </summary>
    Protected Sub AddTask(text As String, project As Integer, programmer As Integer, type As Integer)
        TestDatabase.Execute(Db.ConnectionString, "INSERT INTO PJ_Error (TesterDirectComment, ToErrorType, ToProject, ToProgrammer, CreateSignature, CreateDate) VALUES (N'" & text & "', " & type & ", " & project & ", " & programmer & ", N'me', '2024-01-01')")
    End Sub

    Protected Function Scalar(sql As String) As Object
        Return TestDatabase.Execute(Db.ConnectionString, sql)
    End Function

    ''' <summary>The journal rows as "ToError:OldProg,OldProj,OldType>NewProg,NewProj,NewType", in order.</summary>
    Protected Function Journal() As List(Of String)
        Dim rows As New List(Of String)
        Using c As New SqlClient.SqlConnection(Db.ConnectionString)
            c.Open()
            ' Ordering by i gives the rows in the order they were journaled.
            Dim r = New SqlClient.SqlCommand("SELECT ToError, OldProg, OldProj, OldType, NewProg, NewProj, NewType FROM PJ_StateLog ORDER BY i", c).ExecuteReader
            While r.Read
                ' An empty old value prints as nothing. For example, a new task 2 given programmer
                ' 1, project 2, type 2 reads "2:,,>1,2,2".
                rows.Add(r(0) & ":" & r(1).ToString & "," & r(2).ToString & "," & r(3).ToString & ">" & r(4).ToString & "," & r(5).ToString & "," & r(6).ToString)
            End While
        End Using
        Return rows
    End Function

    Protected Sub Choose(project As Integer, programmer As Integer, type As Integer)
        ' The tests use 0 for a selector left unchosen.
        Main.Icon31.CurProjKey = project
        Main.Icon31.CurProgKey = programmer
        Main.Icon31.CurTypeKey = type
    End Sub

    ''' <summary>Raises a grid mouse event the way a click on cell (column, row) does.</summary>
    Protected Sub GridEvent(name As String, column As Integer, row As Integer)
        ' Calls DataGridView's protected handler by name (such as OnCellClick or OnCellMouseLeave)
        ' on gr1, with the cell's column and row.
        GetType(DataGridView).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {GetType(DataGridViewCellEventArgs)}, Nothing).Invoke(Main.gr1, {New DataGridViewCellEventArgs(column, row)})
    End Sub

    ''' <summary>The processes whose command line names program.</summary>
    Protected Shared Function Processes(program As String) As List(Of Integer)
        Dim found As New List(Of Integer)
        For Each folder In IO.Directory.GetDirectories("/proc")
            Dim pid As Integer
            ' Only folders named by a number are processes; each one's cmdline file holds its
            ' command line.
            If Not Integer.TryParse(IO.Path.GetFileName(folder), pid) Then Continue For
            Try
                ' A process that exits or refuses reading between the listing and the read is
                ' skipped.
                If IO.File.ReadAllText(IO.Path.Combine(folder, "cmdline")).Contains(program) Then found.Add(pid)
            Catch ex As IO.IOException
            Catch ex As UnauthorizedAccessException
            End Try
        Next
        Return found
    End Function

    ''' <summary>The program's first start on a machine: no TrialCount yet.</summary>
    Protected Sub FirstStart()
        ' On a first start, showing the window launches the installer, as the first test checks.
        ' That instance is then dropped and every matching installer process is killed.
        Dim first = Global.ProjectExplorer.My.MyProject.Forms.frMain
        first.Show()
        Global.ProjectExplorer.My.MyProject.Forms.frMain = Nothing
        For Each pid In Processes("InstallSQLStructure.exe")
            Process.GetProcessById(pid).Kill()
        Next
    End Sub

End Class
