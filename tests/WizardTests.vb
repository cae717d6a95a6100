Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports InstallSQLStructure
Imports Xunit

''' <summary>The setup wizard's steps Form6, Form7 and Form8 against the stand-in, joined as the wizard joins them.</summary>
Public Class WizardTests
    Implements IDisposable
    ''' <summary>
    ''' The tests read the messages shown from Boxes.Texts and, through Boxes.Actions, run a
    ''' callback on a form of a given type.
    ''' </summary>
    Private ReadOnly Boxes As New Dialogs

    ''' <summary>
    ''' Form1's shared fields carry the wizard's state from step to step, so each test, which xUnit
    ''' runs on a new instance, resets them to the local server, the sa login and no chosen
    ''' connection.
    ''' </summary>
    Public Sub New()
        Form1.SqlServerName = "127.0.0.1"
        Form1.SqlAutentification = False
        Form1.SqlLogin = "sa"
        Form1.SqlPass = "StandIn1"
        Form1.SqlVersion2005 = True
        Form1.ConnectOnly = False
        Form1.AbortMaster = False
        Form1.SqlConnectionString = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms left open by the steps are closed before Boxes is released.
        Dialogs.CloseAll()
        Boxes.Dispose()
    End Sub

    ''' <summary>Form6 as the user leaves it with OK; Form7 is then open unless a step failed.</summary>
    Private Function Step6(choose As Action(Of Form6)) As Form6
        Dim step6Form As New Form6
        ' Showing the form first runs its Load handling; then the choices are made and OK is
        ' clicked as a user would.
        step6Form.Show()
        choose(step6Form)
        step6Form.Button1.PerformClick()
        Return step6Form
    End Function

    Private Shared Function TablesIn(connection As String) As Integer
        ' Inserting an error type succeeds only where the scripts made PJ_ErrorType, so 1 row
        ' affected proves the tables exist; a catalog without it throws SqlException.
        Dim types As New DS_Definition.PJ_DSTableAdapters.PJ_ErrorTypeTableAdapter
        types.Connection.ConnectionString = connection
        Return types.Insert("Bug", {1})
    End Function

    ''' <summary>
    ''' The progress dialog runs on its own thread while the main thread shows its messages and runs
    ''' the scripts; its bar drawn from another thread broke its painting (a GDI+ exception, with which
    ''' Mono closed the program's forms from that thread): such a draw, or an exception, fails the test.
    ''' </summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub CreatesANewDatabaseWithItsTablesAndNamesItInTheConnectionString(version2005 As Boolean)
        Form1.SqlVersion2005 = version2005
        Dim name = "New" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' A concurrent queue, because the handlers may fire on the dialog's thread as well as the
        ' main one.
        Dim failures As New Concurrent.ConcurrentQueue(Of String)
        Dim record As Threading.ThreadExceptionEventHandler = Sub(s, e) failures.Enqueue(e.Exception.Message)
        ' InvokeRequired being true during the bar's Invalidated means it was redrawn from a
        ' thread other than the dialog's own.
        Boxes.Actions(GetType(frProgress)) = Sub(p) AddHandler DirectCast(p, frProgress).ProgressBar1.Invalidated, Sub() If p.InvokeRequired Then failures.Enqueue("bar drawn from another thread")
        ' Removed in Finally so a failing step leaves no handler attached for later tests.
        AddHandler Application.ThreadException, record
        Try
            Step6(Sub(f) f.TextBox1.Text = name)
        Finally
            RemoveHandler Application.ThreadException, record
        End Try
        Assert.Empty(failures)
        Assert.False(Form1.AbortMaster)
        ' The new name must end up as the Initial Catalog of the connection string the next steps
        ' use.
        Assert.Equal(name, New SqlConnectionStringBuilder(Form1.SqlConnectionString).InitialCatalog)
        Assert.Equal(1, TablesIn(Form1.SqlConnectionString))
        Assert.Contains("Новая база успешно создана.", Boxes.Texts)
        ' Success leaves Form7 open as the following step.
        Assert.NotNull(Dialogs.OpenForm(Of Form7))
    End Sub

    <Fact>
    Public Sub ListsTheDatabasesAndInstallsTheTablesIntoAnExistingOne()
        Dim db = "Old" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' Made empty beforehand, so any tables found later came from the wizard.
        TestDatabase.Execute(TestDatabase.Server, "CREATE DATABASE " & db)
        Step6(Sub(f)
                  ' RadioButton1 switches to picking an existing database from ComboBox1, which
                  ' then lists the server's databases, master included.
                  f.RadioButton1.PerformClick()
                  Assert.Contains("master", f.ComboBox1.Items.Cast(Of String))
                  f.ComboBox1.SelectedItem = db
              End Sub)
        Assert.False(Form1.AbortMaster)
        Assert.Equal(1, TablesIn(Form1.SqlConnectionString))
        Assert.Contains("Необходимая для работы структура SQL-данных успешно создана.", Boxes.Texts)
    End Sub

    <Fact>
    Public Sub ConnectOnlyRunsNoScript()
        Form1.ConnectOnly = True
        ' This database already holds the tables, so running the script would fail; AbortMaster
        ' staying False with no success message shows none ran.
        Dim db As New TestDatabase
        Step6(Sub(f)
                  Assert.False(f.RadioButton2.Enabled)
                  f.RadioButton1.PerformClick()
                  f.ComboBox1.SelectedItem = db.Name
              End Sub)
        Assert.False(Form1.AbortMaster)
        Assert.Contains("Initial Catalog=" & db.Name, Form1.SqlConnectionString)
        Assert.DoesNotContain("Необходимая для работы структура SQL-данных успешно создана.", Boxes.Texts)
        Assert.NotNull(Dialogs.OpenForm(Of Form7))
    End Sub

    <Fact>
    Public Sub TablesThatAlreadyExistAreReportedAndTheWizardGoesBackToForm1()
        Dim db As New TestDatabase
        ' The tables exist already, so the creation script fails on them.
        Step6(Sub(f)
                  f.RadioButton1.PerformClick()
                  f.ComboBox1.SelectedItem = db.Name
              End Sub)
        ' A failed step sets AbortMaster, and the wizard returns to Form1 instead of opening
        ' Form7.
        Assert.True(Form1.AbortMaster)
        Assert.Single(Boxes.Texts, Function(t) t.StartsWith("Не удалось создать структуру данных"))
        Assert.DoesNotContain("Необходимая для работы структура SQL-данных успешно создана.", Boxes.Texts)
        Assert.Null(Dialogs.OpenForm(Of Form7))
    End Sub

    <Fact>
    Public Sub ANewDatabaseThatCannotBeCreatedGetsNoTablesAndTheWizardGoesBackToForm1()
        Dim name = "Old" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' Taking the name first makes the wizard's CREATE DATABASE fail.
        TestDatabase.Execute(TestDatabase.Server, "CREATE DATABASE " & name)
        Step6(Sub(f) f.TextBox1.Text = name)
        Assert.True(Form1.AbortMaster)
        Assert.Contains(Boxes.Texts, Function(t) t.StartsWith("Не удалось создать новую базу."))
        ' The catalog stays without tables: the insert throws because PJ_ErrorType is missing.
        Assert.Throws(Of SqlException)(Function() TablesIn(TestDatabase.Server & ";Initial Catalog=" & name))
        Assert.DoesNotContain("Необходимая для работы структура SQL-данных успешно создана.", Boxes.Texts)
        Assert.Null(Dialogs.OpenForm(Of Form7))
    End Sub

    <Theory>
    <InlineData("127.0.0.1", "wrong")>
    <InlineData("127.0.0.1,1", "StandIn1")>
    Public Sub AWrongPasswordOrAnUnreachableServerReturnsToForm1(server As String, password As String)
        Form1.SqlServerName = server
        Form1.SqlPass = password
        Step6(Sub(f) f.TextBox1.Text = "Never")
        Assert.True(Form1.AbortMaster)
        ' Form1 is shown again, and exactly one message reports the failed connection.
        Assert.True(Dialogs.OpenForm(Of Form1).Visible)
        Assert.StartsWith("Не удалось установить коннект с SQL-сервером.", Boxes.Texts.Single)
        Assert.Null(Dialogs.OpenForm(Of Form7))
        ' The wizard must not have created the database named in TextBox1.
        Assert.False(Databases().Contains("Never"))
    End Sub

    Private Shared Function Databases() As List(Of String)
        Dim names As New List(Of String)
        Using c As New SqlConnection(TestDatabase.Server)
            c.Open()
            Dim r = New SqlCommand("exec sp_databases", c).ExecuteReader
            While r.Read : names.Add(r.GetString(0)) : End While
        End Using
        Return names
    End Function

    ''' <summary>Form7 left with OK in a folder that holds copies of both config files.</summary>
    Private Shared Function Step7() As String
        ' Form7 edits the config files in the current directory, so each test copies both from the
        ' output folder into its own temporary folder.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(folder)
        For Each name In {"Reminder.exe.config", "ProjectExplorer.exe.config"}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), IO.Path.Combine(folder, name))
        Next
        Return folder
    End Function

    Private Shared Sub Step7(folder As String)
        ' The current directory is process-wide, so it is restored in Finally even when Form7
        ' throws.
        Dim saved = Environment.CurrentDirectory
        Try
            Environment.CurrentDirectory = folder
            Dim step7Form As New Form7
            step7Form.Show()
            step7Form.Button1.PerformClick()
        Finally
            Environment.CurrentDirectory = saved
        End Try
    End Sub

    <Fact>
    Public Sub Form7WritesTheConnectionStringIntoBothConfigFiles()
        Dim folder = Step7()
        ' The & and < in the password check that the value is written escaped into the XML and
        ' reads back unchanged.
        Form1.SqlConnectionString = "Data Source=127.0.0.1;Initial Catalog=Chosen;User ID=sa;Password=Stand&In<1"
        Step7(folder)
        Dim reminder As New Xml.XmlDocument, explorer As New Xml.XmlDocument
        reminder.Load(IO.Path.Combine(folder, "Reminder.exe.config"))
        explorer.Load(IO.Path.Combine(folder, "ProjectExplorer.exe.config"))
        ' Reminder keeps the string as an applicationSettings value, and ProjectExplorer keeps it
        ' as the connectionString attribute of a connectionStrings entry.
        Assert.Equal(Form1.SqlConnectionString, reminder.SelectSingleNode("/configuration/applicationSettings/Reminder.My.MySettings/setting[@name='SQLConnectionString']/value").InnerText)
        Assert.Equal(Form1.SqlConnectionString, explorer.SelectSingleNode("/configuration/connectionStrings/add[@name='ProjectExplorer.My.MySettings.SQLConnectionString0']/@connectionString").Value)
        ' One message lists the strings written, and Form8 follows.
        Assert.StartsWith("Строки коннекта к SQL:", Boxes.Texts.Single)
        Assert.NotNull(Dialogs.OpenForm(Of Form8))
    End Sub

    <Fact>
    Public Sub AConfigFileWithoutItsSettingIsLeftToTheUserAndTheWizardGoesOn()
        Dim folder = Step7()
        ' An empty configuration lacks the setting node Form7 looks for.
        IO.File.WriteAllText(IO.Path.Combine(folder, "Reminder.exe.config"), "<configuration />")
        Form1.SqlConnectionString = "Data Source=127.0.0.1;Initial Catalog=Chosen;User ID=sa;Password=StandIn1"
        Step7(folder)
        ' The failure is reported once, yet the wizard still moves on to Form8.
        Assert.StartsWith("Не удалось вписать строки коннекта к SQL-серверу:", Boxes.Texts.Single)
        Assert.NotNull(Dialogs.OpenForm(Of Form8))
    End Sub

    <Fact>
    Public Sub Form8TellsTheOutcomeAndEndsTheWizard()
        ' With AbortMaster set, Form8 reports an unfinished setup.
        Form1.AbortMaster = True
        Dim last As New Form8
        last.Show()
        Assert.StartsWith("Настройка не завершена", last.Label1.Text)
        ' OK ends the wizard by disposing the last form.
        last.Button1.PerformClick()
        Assert.True(last.IsDisposed)
    End Sub
End Class
