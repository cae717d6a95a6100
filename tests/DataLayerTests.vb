Imports System.Data.SqlClient
Imports DS_Definition
Imports DS_Definition.PJ_DSTableAdapters
Imports Xunit

''' <summary>The adapters of DS_Definition against the stand-in, on tables that the CreateTables scripts made.</summary>
Public Class DataLayerTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own TestDatabase object,
    ''' adapters and data set.
    ''' </summary>
    Private ReadOnly Db As New TestDatabase
    Private ReadOnly Types As New PJ_ErrorTypeTableAdapter
    Private ReadOnly Progs As New PJ_ProgTableAdapter
    Private ReadOnly Projects As New PJ_ProjectTableAdapter
    Private ReadOnly Errors As New PJ_ErrorTableAdapter
    Private ReadOnly Comments As New PJ_CommentTableAdapter
    Private ReadOnly Journal As New PJ_StateLogTableAdapter
    Private ReadOnly Finder As New FindTableAdapter
    Private ReadOnly DS As New PJ_DS

    Public Sub New()
        For Each c In {Types.Connection, Progs.Connection, Projects.Connection, Errors.Connection, Comments.Connection, Journal.Connection, Finder.Connection}
            c.ConnectionString = Db.ConnectionString
        Next
        ' One type, one programmer and one project, each with its own icon bytes; the tests read
        ' these icons back from the filled tables, {4, 5} for instance as a task's programmer
        ' icon.
        Types.Insert("Bug", {1, 2, 3})
        Progs.Insert("Ann", {4, 5})
        Projects.Insert("Core", {6})
    End Sub

    Private Function NewTask(text As String) As Integer
        ' The value InsertErrRecord returns is taken as the new task's key; the second test checks
        ' that two calls in a row give keys n and n + 1.
        Return CInt(Errors.InsertErrRecord(text, 1, 1, 1, "DOMAIN\ann", New Date(2024, 5, 6, 7, 8, 9)))
    End Function

    <Fact>
    Public Sub LookupsFillWhatWasInserted()
        Types.Fill(DS.PJ_ErrorType)
        Progs.Fill(DS.PJ_Prog)
        Projects.Fill(DS.PJ_Project)
        Assert.Equal("Bug", DS.PJ_ErrorType(0).ErrorName)
        Assert.Equal(New Byte() {1, 2, 3}, DS.PJ_ErrorType(0).ErrorIcon)
        Assert.Equal("Ann", DS.PJ_Prog(0).ProgrammerName)
        Assert.Equal(New Byte() {6}, DS.PJ_Project(0).ProjectIcon)
        Assert.Equal(1, DS.PJ_Project(0).i)
    End Sub

    <Fact>
    Public Sub TasksAreInsertedChangedUpdatedAndFilledWithIconsAndCommentFlag()
        ' A second type with icon {9}; after Change(2, 1, 1, first) the first task's ErrorIcon
        ' must read {9}, so the fill takes the icon of the type the task has now.
        Types.Insert("Wish", {9})
        Dim first = NewTask("first")
        Dim second = NewTask("second")
        Assert.Equal(first + 1, second)
        Assert.Equal(1, Errors.Change(2, 1, 1, first))
        Assert.Equal(1, Errors.UpdateErrRecord("second, edited", 1, 1, 1, "DOMAIN\bob", New Date(2024, 1, 2), second))
        ' Only the second task gets a comment, so IsCommentsPresent must be 1 for it and 0 for the
        ' first.
        Comments.Insert(second, "", "a comment", "DOMAIN\bob", Now, Nothing, "")

        Errors.Fill(DS.PJ_Error)
        Assert.Equal(2, DS.PJ_Error.Count)
        Dim one = DS.PJ_Error.FindByi(first), two = DS.PJ_Error.FindByi(second)
        Assert.Equal(New Byte() {9}, one.ErrorIcon)
        Assert.Equal(New Byte() {4, 5}, one.ProgrammerIcon)
        Assert.Equal(0, one.IsCommentsPresent)
        Assert.Equal(New Date(2024, 5, 6, 7, 8, 9), one.CreateDate)
        Assert.Equal("second, edited", two.TesterDirectComment)
        Assert.Equal("DOMAIN\bob", two.CreateSignature)
        Assert.Equal(1, two.IsCommentsPresent)
    End Sub

    <Fact>
    Public Sub DeletingATaskIsRefusedWhileItHasComments()
        Dim kept = NewTask("has a comment")
        Dim gone = NewTask("has none")
        Comments.Insert(kept, "", "note", "DOMAIN\ann", Now, Nothing, "")
        ' 547 is SQL Server's number for a statement that conflicts with a constraint, here the
        ' comment that still points at the task.
        Dim refused = Assert.Throws(Of SqlException)(Sub() Errors.DeleteErrRecord(kept))
        Assert.Equal(547, refused.Number)
        Assert.Equal(1, Errors.DeleteErrRecord(gone))
        Errors.Fill(DS.PJ_Error)
        Assert.Equal(1, DS.PJ_Error.Count)
    End Sub

    <Fact>
    Public Sub CommentsKeepTheirAttachmentByteForByte()
        Dim task = NewTask("with a file")
        ' The upper bound makes 3 × 1024 × 1024 + 18 = 3,145,746 bytes, more than one packet holds
        ' even at the largest size of 32767, so the value crosses many packets both ways.
        Dim attachment(3 * 1024 * 1024 + 17) As Byte
        Dim random As New Random(5)
        random.NextBytes(attachment)
        ' 6000 characters, above the 4000 an nvarchar of fixed length can hold; each takes two
        ' bytes in UTF-16.
        Dim longText = New String("ж"c, 6000)
        Comments.Insert(task, "http://example.invalid/x", longText, "DOMAIN\ann", New Date(2024, 2, 3, 4, 5, 6), attachment, "file.bin")
        Comments.Insert(task, "", "no file", "DOMAIN\ann", New Date(2024, 2, 3, 4, 5, 7), Nothing, "")
        Comments.Fill(DS.PJ_Comment, task)
        Assert.Equal(2, DS.PJ_Comment.Count)
        Assert.Equal(attachment, DS.PJ_Comment(0).AttachFile)
        Assert.Equal("file.bin", DS.PJ_Comment(0).AttachName)
        Assert.Equal(longText, DS.PJ_Comment(0).PrgDirectComment)
        ' The second comment was inserted with Nothing for its file, which must come back as NULL.
        Assert.True(DS.PJ_Comment(1).IsAttachFileNull)
    End Sub

    <Fact>
    Public Sub JournalKeepsNullsAndIsFilledByTask()
        Dim task = NewTask("journaled")
        Journal.Insert(task, Now, "DOMAIN\ann", Nothing, Nothing, Nothing, 1, 1, 1)
        Journal.Insert(task, Now, "DOMAIN\ann", 1, 1, 1, 1, 1, 2)
        ' A row for a key no task has, so the fill by task must leave it out.
        Journal.Insert(task + 100, Now, "DOMAIN\ann", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Journal.FillByError(DS.PJ_StateLog, task)
        Assert.Equal(2, DS.PJ_StateLog.Count)
        Assert.True(DS.PJ_StateLog(0).IsOldProgNull)
        Assert.Equal(1, DS.PJ_StateLog(0).NewProg)
        Assert.Equal(2, DS.PJ_StateLog(1).NewType)
        Journal.FillByError(DS.PJ_StateLog, task + 100)
        ' Row 0 is now the task + 100 row, whose fields were all Nothing, so this second fill must
        ' keep no row of the first.
        Assert.True(DS.PJ_StateLog(0).IsNewTypeNull)
    End Sub

    <Fact>
    Public Sub FindLooksInTaskTextAndInComments()
        Dim a = NewTask("Printer jams")
        Dim b = NewTask("Screen flickers")
        Comments.Insert(b, "", "maybe the PRINTER driver", "DOMAIN\ann", Now, Nothing, "")
        Dim byName As New PJ_DS.FindDataTable, byComment As New PJ_DS.FindDataTable
        ' The search word is lower case while the texts read Printer and PRINTER, so both searches
        ' must ignore case.
        Finder.FillByOnName(byName, "printer")
        Finder.FillOnComment(byComment, "printer")
        Assert.Equal({a}, (From r As PJ_DS.FindRow In byName Select r.i).ToArray)
        Assert.Equal({b}, (From r As PJ_DS.FindRow In byComment Select r.i).ToArray)
        Finder.FillByOnName(byName, "nothing like it")
        ' Refilling byName with a word nothing matches must leave it empty, not holding the row of
        ' the earlier fill.
        Assert.Empty(byName)
    End Sub

    <Fact>
    Public Sub TheServerRefusesAWrongPasswordAndAnUnknownDatabase()
        Dim wrong = Assert.Throws(Of SqlException)(Sub() TestDatabase.Execute("Data Source=127.0.0.1;User ID=sa;Password=wrong", "select 1"))
        Assert.Equal(18456, wrong.Number)
        Dim unknown = Assert.Throws(Of SqlException)(Sub() TestDatabase.Execute(TestDatabase.Server & ";Initial Catalog=NoSuchBase", "select 1"))
        Assert.Equal(4060, unknown.Number)
    End Sub

    <Fact>
    Public Sub TheSqlServer2000ScriptMakesTheSameTables()
        ' Only the two adapters used below are moved to the database the CreateTables2000 script
        ' made; the fill finds no task there since none was inserted.
        Dim old As New TestDatabase("CreateTables2000")
        Errors.Connection.ConnectionString = old.ConnectionString
        Types.Connection.ConnectionString = old.ConnectionString
        Assert.Equal(1, Types.Insert("Bug", {1}))
        Errors.Fill(DS.PJ_Error)
        Assert.Equal(0, DS.PJ_Error.Count)
    End Sub
End Class
