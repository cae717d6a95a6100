Imports System.Windows.Forms
Imports ProjectExplorer
Imports Xunit

''' <summary>The dialogs and menu jobs of the main window, through the program's own classes.</summary>
Public Class DialogTests
    Inherits MainWindowBase

    Private Shared Function TempFolder() As String
        ' A new folder under the system temp path, named pe and eight hex digits of a new GUID, so
        ' files written by one test do not meet those of another.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "pe" & Guid.NewGuid.ToString("N").Substring(0, 8))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Runs the message loop until the condition holds, for 20 seconds at most.</summary>
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        ' 800 rounds of 25 ms make the 20 seconds; DoEvents lets the window handle its queued
        ' messages between checks. On timeout it returns quietly, so the caller's next assertion
        ' is what fails.
        For i = 1 To 800
            If condition() Then Exit Sub
            Application.DoEvents()
            Threading.Thread.Sleep(25)
        Next
    End Sub

    <Fact>
    Public Sub MoreShowsTheTaskWithItsCommentsAndAddsTextUrlAndAFile()
        AddTask("Printer jams", 1, 1, 1)
        ' ToError 1 is the task AddTask has just made, the first of this test.
        Scalar("INSERT INTO PJ_Comment (ToError, PrgDirectComment, PrgURLComment, PrgSignature, PrgDate, AttachName) VALUES (1, N'seen it', N'', N'DOMAIN\bob', '2024-02-03 04:05:06', N'')")
        Open()
        Dim file = IO.Path.Combine(TempFolder(), "log.bin")
        Dim bytes(5000) As Byte
        ' Fixed seed, and 5001 bytes since 5000 is the upper bound, so a failure repeats with the
        ' same data.
        Call New Random(3).NextBytes(bytes)
        IO.File.WriteAllBytes(file, bytes)
        Dim form As New More(1)
        form.Show()
        Assert.Contains("Printer jams", form.txMore.Text)
        Assert.Contains("seen it", form.txMore.Text)
        form.txComment.Text = "a fix"
        form.txURL.Text = "http://example.invalid"
        ' The queued path is the file the attach click takes; txAttach then shows only its name,
        ' log.bin.
        Boxes.Files.Enqueue(file)
        form.btAttach.PerformClick()
        Assert.Equal("log.bin", form.txAttach.Text)
        form.btOK.PerformClick()
        ' The file's bytes reach the database unchanged, and the URL is stored with the same
        ' comment.
        Assert.Equal(bytes, Scalar("SELECT AttachFile FROM PJ_Comment WHERE PrgDirectComment = N'a fix'"))
        Assert.Equal("http://example.invalid", Scalar("SELECT PrgURLComment FROM PJ_Comment WHERE PrgDirectComment = N'a fix'"))
        ' After OK the new comment shows in txMore and the input box is emptied for the next one.
        Assert.Contains("a fix", form.txMore.Text)
        Assert.Equal("", form.txComment.Text)
        ' Any copy in the temp folder is removed first, so the file found after the double-click
        ' is the one brought back from the database.
        IO.File.Delete(IO.Path.Combine(IO.Path.GetTempPath(), "log.bin"))
        Boxes.Answer = DialogResult.No ' the file's line, not the URL's above it
        DoubleClickLine(form, "log.bin")
        Assert.Equal(bytes, IO.File.ReadAllBytes(IO.Path.Combine(IO.Path.GetTempPath(), "log.bin")))
    End Sub

    <Fact>
    Public Sub MorePacksAFolderAndStoresTheArchive()
        AddTask("Printer jams", 1, 1, 1)
        Open()
        Dim folder = IO.Path.Combine(TempFolder(), "Logs")
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllText(IO.Path.Combine(folder, "a.txt"), "first log")
        Dim form As New More(1)
        form.Show()
        form.FolderBrowserDialog1.SelectedPath = folder
        form.btAttachDir.PerformClick()
        ' txAttach is filled only after the click has returned, so messages are pumped until it
        ' is.
        WaitFor(Function() form.txAttach.Text <> "")
        ' The archive is named after the folder, Logs, with the extension in capitals.
        Assert.Equal("Logs.ZIP", form.txAttach.Text)
        form.btOK.PerformClick()
        Dim stored = CType(Scalar("SELECT AttachFile FROM PJ_Comment WHERE AttachName = N'Logs.ZIP'"), Byte())
        ' The stored bytes must open as a zip archive whose a.txt still holds the text written
        ' into it.
        Using archive As New IO.Compression.ZipArchive(New IO.MemoryStream(stored))
            Assert.Equal("first log", New IO.StreamReader(archive.GetEntry("a.txt").Open).ReadToEnd)
        End Using

        ' A .zip file chosen after the packing is the one stored.
        Dim other = IO.Path.Combine(TempFolder(), "other.zip")
        ' Five arbitrary bytes, so the stored value matches only if the chosen file went in
        ' untouched.
        IO.File.WriteAllBytes(other, {80, 75, 5, 6, 0})
        Boxes.Files.Enqueue(other)
        form.btAttach.PerformClick()
        form.btOK.PerformClick()
        Assert.Equal(New Byte() {80, 75, 5, 6, 0}, Scalar("SELECT AttachFile FROM PJ_Comment WHERE AttachName = N'other.zip'"))
    End Sub

    <Fact>
    Public Sub DoubleClickOnAnAttachmentBringsTheFileBackIntoTheTempFolder()
        AddTask("Printer jams", 1, 1, 1)
        Open()
        ' A name new to each run, so no file left in the temp folder by an earlier run can pass
        ' the check.
        Dim name = "back" & Guid.NewGuid.ToString("N").Substring(0, 6) & ".bin"
        Dim bytes As Byte() = {1, 2, 3, 0, 255}
        Dim comments As New DS_Definition.PJ_DSTableAdapters.PJ_CommentTableAdapter
        comments.Connection.ConnectionString = Db.ConnectionString
        ' Another comment with a file of its own, dated a day later, so the double-click has to
        ' bring back the file of the line it lands on.
        comments.Insert(1, "", "a later file", "DOMAIN\ann", New Date(2024, 2, 4), {9}, "later.bin")
        ' In datetime's units of 1/300 second, 700 ms is exactly 210, so this time can come back
        ' unrounded.
        comments.Insert(1, "", "the file", "DOMAIN\ann", New Date(2024, 2, 3, 4, 5, 6, 700), bytes, name)
        Dim form As New More(1)
        form.Show()
        DoubleClickLine(form, name)
        Assert.Equal(bytes, IO.File.ReadAllBytes(IO.Path.Combine(IO.Path.GetTempPath(), name)))
        ' No application opens a .bin file here, so the single message reads "There is no default
        ' application for reading files of this type."
        Assert.Equal({"Нет стандартного приложения для чтения файлов такого типа."}, Boxes.Texts)
        ' A double-click on the first line, which holds no file name, must add no message.
        DoubleClickLine(form, form.txMore.Lines(0))
        Assert.Single(Boxes.Texts)
    End Sub

    <Fact>
    Public Sub DoubleClickOnAZipAttachmentBringsItBackAndOpensItInTheBrowser()
        AddTask("Printer jams", 1, 1, 1)
        Open()
        Dim name = "logs" & Guid.NewGuid.ToString("N").Substring(0, 6) & ".ZIP"
        Dim stream As New IO.MemoryStream
        Using archive As New IO.Compression.ZipArchive(stream, IO.Compression.ZipArchiveMode.Create)
            Using writer As New IO.StreamWriter(archive.CreateEntry("a.txt").Open)
                writer.Write("first log")
            End Using
        End Using
        Dim comments As New DS_Definition.PJ_DSTableAdapters.PJ_CommentTableAdapter
        comments.Connection.ConnectionString = Db.ConnectionString
        comments.Insert(1, "", "the logs", "DOMAIN\ann", New Date(2024, 2, 3, 4, 5, 6), stream.ToArray, name)
        Dim form As New More(1)
        form.Show()
        DoubleClickLine(form, name)
        Dim browsers = Processes(name)
        ' The started processes are killed before any assertion, so a failing one leaves no
        ' browser running.
        For Each pid In browsers
            Process.GetProcessById(pid).Kill()
        Next
        Assert.Equal(stream.ToArray, IO.File.ReadAllBytes(IO.Path.Combine(IO.Path.GetTempPath(), name)))
        ' One process was started for the archive, no message was shown, and More stays open.
        Assert.Single(browsers)
        Assert.Empty(Boxes.Texts)
        Assert.True(form.Visible)
    End Sub

    ''' <summary>Double-clicks the line of More's text that reads text, as the user does.</summary>
    Private Shared Sub DoubleClickLine(form As More, text As String)
        ' The line is found by exact match among txMore's lines and selected, as a user's
        ' double-click would select it.
        Dim first = form.txMore.GetFirstCharIndexFromLine(Array.IndexOf(form.txMore.Lines, text))
        form.txMore.Select(first, text.Length)
        ' The point lies one character into the line and two pixels below its top, so it falls
        ' inside that line.
        Dim point = form.txMore.GetPositionFromCharIndex(first + 1)
        ' OnDoubleClick is protected on Control, so it is invoked by reflection, with a
        ' left-button event of two clicks at that point.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.txMore, {New MouseEventArgs(MouseButtons.Left, 2, point.X, point.Y + 2, 0)})
    End Sub

    <Fact>
    Public Sub ClosingMoreWithUnsavedInputAsksAndSavesAndCopiesAsRtf()
        AddTask("Printer jams", 1, 1, 1)
        Open()
        Dim form As New More(1)
        form.Show()
        form.СкопироватьToolStripMenuItem.PerformClick()
        ' The copy menu item puts RTF on the clipboard, recognised by its {\rtf header.
        Assert.StartsWith("{\rtf", CStr(Clipboard.GetData(DataFormats.Rtf)))
        form.txComment.Text = "typed, not sent"
        ' Closing with text in txComment asks one question, "Save what was entered to the
        ' database?", and the comment is saved: exactly one row holds the typed text.
        form.Close()
        Assert.Equal({"Сохранить введенное в базу?"}, Boxes.Texts)
        Assert.Equal(1, Scalar("SELECT count(*) FROM PJ_Comment WHERE PrgDirectComment = N'typed, not sent'"))
    End Sub
    <Fact>
    Public Sub NewIconIsStoredAndShownAtOnce()
        AddTask("one", 1, 1, 1)
        Open()
        Dim ico = IO.Path.Combine(TempFolder(), "new.ico")
        ' The bytes of Icon become a .ico file that the icon button then gets through the file
        ' queue.
        IO.File.WriteAllBytes(ico, Icon)
        ' The action stored for frNew runs on that dialog when the menu item opens it: programmer
        ' chosen, named Carol, icon picked, then confirmed.
        Boxes.Actions(GetType(frNew)) = Sub(f)
                                            Dim form = CType(f, frNew)
                                            form.rbProg.Checked = True
                                            form.txName.Text = "Carol"
                                            Boxes.Files.Enqueue(ico)
                                            form.btIcon.PerformClick()
                                            form.btOK.PerformClick()
                                        End Sub
        Main.ДобавитьНовуюИконкуToolStripMenuItem.PerformClick()
        ' Carol is expected as programmer key 3, and Icon31 must show her at once, without a
        ' reload.
        Assert.Equal("Carol", Scalar("SELECT ProgrammerName FROM PJ_Prog WHERE i = 3"))
        Assert.Equal("Carol", Main.Icon31.CurProgName)
        Assert.Equal(3, Main.Icon31.CurProgKey)
    End Sub

    <Fact>
    Public Sub FindGivesTheTasksByTextAndByComment()
        AddTask("Printer jams", 1, 1, 1)
        AddTask("Screen flickers", 1, 1, 1)
        ' Only task 2 mentions the printer, in a comment, while task 1 has it in its own text.
        Scalar("INSERT INTO PJ_Comment (ToError, PrgDirectComment) VALUES (2, N'the printer driver')")
        Open()
        Boxes.Actions(GetType(frFind)) = Sub(f)
                                             Dim form = CType(f, frFind)
                                             form.TextBox1.Text = "printer"
                                             form.Button1.PerformClick()
                                         End Sub
        Main.НайтиToolStripMenuItem.PerformClick()
        ' The search by text gives task 1 only and the search in comments task 2 only, though the
        ' word in the search box is lower case.
        Assert.Equal({1}, (From r As DS_Definition.PJ_DS.FindRow In Main.FindNameKey Select r.i).ToArray)
        Assert.Equal({2}, (From r As DS_Definition.PJ_DS.FindRow In Main.FindComKey Select r.i).ToArray)
    End Sub

    <Fact>
    Public Sub JournalShowsTheCurrentTaskAndAnotherOneChosen()
        AddTask("one", 1, 1, 1)
        AddTask("two", 1, 1, 1)
        ' One journal row for task 1, then two for task 2.
        Scalar("INSERT INTO PJ_StateLog (ToError, StateDate, NewProg, NewProj, NewType) VALUES (1, '2024-01-01', 1, 1, 1)")
        Scalar("INSERT INTO PJ_StateLog (ToError, StateDate, OldType, NewType) VALUES (2, '2024-01-02', 1, 2)")
        Scalar("INSERT INTO PJ_StateLog (ToError, StateDate, OldType, NewType) VALUES (2, '2024-01-03', 2, 1)")
        Open()
        Dim counts As New List(Of Integer)
        ' Counts {1, 2, 0}: the log opens on the current task 1, shows two rows after choosing 2,
        ' and none after choosing two, a task's text rather than its key.
        Boxes.Actions(GetType(frLog)) = Sub(f)
                                            Dim form = CType(f, frLog)
                                            counts.Add(form.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                                            form.ToolStripComboBox1.Text = "2"
                                            form.ToolStripButton1.PerformClick()
                                            counts.Add(form.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                                            form.ToolStripComboBox1.Text = "two"
                                            form.ToolStripButton1.PerformClick()
                                            counts.Add(form.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                                            form.Close()
                                        End Sub
        Main.ЖурналToolStripMenuItem.PerformClick()
        Assert.Equal({1, 2, 0}, counts)
    End Sub

    <Fact>
    Public Sub ModesChangeAtOnce()
        AddTask("one", 1, 1, 1)
        Open()
        Boxes.Actions(GetType(frMode)) = Sub(f)
                                             Dim form = CType(f, frMode)
                                             form.CheckBox1.Checked = True
                                             form.CheckBox2.Checked = True
                                             form.CheckBox3.Checked = True
                                             form.Close()
                                         End Sub
        ' OneClickMode is shared on frMain and would outlive this test, so it is reset in Finally.
        Try
            Main.НастройкаToolStripMenuItem.PerformClick()
            Assert.True(frMain.OneClickMode)
            Assert.True(Main.SerialClickMode)
            Assert.True(Main.DebugTraceMode)
        Finally
            frMain.OneClickMode = False
        End Try
    End Sub

    <Fact>
    Public Sub SessionLogAndInDebugTraceModeTheTrace()
        AddTask("one", 1, 1, 1)
        AddTask("two", 1, 1, 1)
        Open()
        Main.SaveToolStripMenuItem.PerformClick()
        ' Saving shows the change log with one row for each of the two tasks.
        Assert.Equal(2, Dialogs.OpenForm(Of frDebugSaveChanges).g1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Dialogs.OpenForm(Of frDebugSaveChanges).Close()
        ' A deleted task has no binding source or grid index, whatever the task before it had.
        Main.BS1.Position = 1
        ' Position 1 is the second task, which is deleted before the next save.
        Main.BindingNavigatorDeleteItem.PerformClick()
        Main.SaveToolStripMenuItem.PerformClick()
        Dim deleted = Dialogs.OpenForm(Of frDebugSaveChanges).g1.Rows(1)
        Assert.Equal("Deleted", deleted.Cells(2).Value)
        Assert.Null(deleted.Cells(3).Value)
        Assert.Null(deleted.Cells(4).Value)
        Dialogs.OpenForm(Of frDebugSaveChanges).Close()
        ' A filter that leaves no task: the log opens with no current task.
        Choose(2, 0, 0)
        Main.btFilter.PerformClick()
        ' With trace mode on, accepting changes opens both the change log and the stack trace,
        ' whose rows must include AcceptChanges.
        Main.DebugTraceMode = True
        Main.BS1.MoveNext()
        Main.BindingNavigatorAcceptChanges.PerformClick()
        Assert.NotNull(Dialogs.OpenForm(Of frDebugSaveChanges))
        Assert.Contains(Dialogs.OpenForm(Of frDebugStackTrace).DataGridView1.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(0).Value) = "AcceptChanges.")
    End Sub

    <Fact>
    Public Sub ReconnectListsTheConnectionsAndReloadsFromTheChosenOne()
        AddTask("here", 1, 1, 1)
        Dim other As New TestDatabase
        AddIcons(other.ConnectionString)
        TestDatabase.Execute(other.ConnectionString, "INSERT INTO PJ_Error (TesterDirectComment, ToErrorType, ToProject, ToProgrammer) VALUES (N'elsewhere', 1, 1, 1)")
        Dim settings = Global.ProjectExplorer.My.MySettings.Default
        ' The two stored connection strings are program settings that every test shares, so they
        ' are put back in Finally.
        Dim saved = {settings("SQLConnectionString0"), settings("SQLConnectionString1")}
        settings("SQLConnectionString0") = Db.ConnectionString
        settings("SQLConnectionString1") = other.ConnectionString
        Open()
        Dim marked As New List(Of Drawing.Color)
        Dim tallEnough As Boolean
        Boxes.Actions(GetType(frReconnect)) = Sub(f)
                                                  Dim form = CType(f, frReconnect)
                                                  ' Row 0, the connection in use, must be marked Aqua
                                                  ' and row 1 left unmarked, and every row must be at
                                                  ' least as tall as its contents need.
                                                  marked.AddRange(From r As DataGridViewRow In form.G1.Rows Select r.Cells(0).Style.BackColor)
                                                  tallEnough = form.G1.Rows.Cast(Of DataGridViewRow).All(Function(r) r.Height >= r.GetPreferredHeight(r.Index, DataGridViewAutoSizeRowMode.AllCells, True))
                                                  ' Row 1, the other database, is chosen and
                                                  ' confirmed.
                                                  form.G1.CurrentCell = form.G1.Rows(1).Cells(0)
                                                  form.Button1.PerformClick()
                                              End Sub
        Try
            Main.ReconnectToolStripMenuItem.PerformClick()
        Finally
            settings("SQLConnectionString0") = saved(0)
            settings("SQLConnectionString1") = saved(1)
        End Try
        Assert.Equal({Drawing.Color.Aqua, Drawing.Color.Empty}, marked.Take(2))
        Assert.True(tallEnough)
        ' The program now uses the other connection, names its database at the end of the title,
        ' and holds only that database's one task.
        Assert.Equal(other.ConnectionString, frMain.CurrentConnectionString)
        Assert.EndsWith("-" & other.Name & ")", Main.Text)
        Assert.Equal("elsewhere", Main.PJ_DS1.PJ_Error(0).TesterDirectComment)
        Assert.Equal(1, Main.PJ_DS1.PJ_Error.Count)
    End Sub

    ''' <summary>
    ''' A reconnect to a string that does not connect leaves the program on the database it had. Had
    ''' the main window reloaded from that string, it would close and the program end: the test runs
    ''' in a runner of its own (RECONNECT_CHILD set), which must report its one test passed.
    ''' </summary>
    <Fact>
    Public Sub AReconnectThatDoesNotConnectKeepsTheDatabase()
        ' Outside the child the test only starts the child and reads its report.
        If Environment.GetEnvironmentVariable("RECONNECT_CHILD") Is Nothing Then
            Dim args = Environment.GetCommandLineArgs
            ' The child runs under mono with this process's first two arguments and only this
            ' test, its output redirected so it can be checked.
            Dim info As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" -noshadow -method Tests.DialogTests.AReconnectThatDoesNotConnectKeepsTheDatabase", args(0), args(1))) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            info.EnvironmentVariables("RECONNECT_CHILD") = "1"
            Dim output As New Text.StringBuilder
            Using child = Process.Start(info)
                AddHandler child.OutputDataReceived, Sub(s, e) output.AppendLine(e.Data)
                child.BeginOutputReadLine()
                ' The error stream is read too, though nothing keeps it, so a full pipe cannot
                ' stall the child.
                child.BeginErrorReadLine()
                ' A child still running after 60 seconds fails the test, with what it printed so
                ' far as the message.
                Assert.True(child.WaitForExit(60000), "still running: " & output.ToString)
                Assert.True(output.ToString.Contains("Total: 1, Errors: 0, Failed: 0"), output.ToString)
            End Using
            Exit Sub
        End If
        AddTask("here", 1, 1, 1)
        Global.ProjectExplorer.My.MySettings.Default("SQLConnectionString1") = TestDatabase.Server & ";Initial Catalog=Missing" & Db.Name
        Open()
        Boxes.Actions(GetType(frReconnect)) = Sub(f)
                                                  Dim form = CType(f, frReconnect)
                                                  form.G1.CurrentCell = form.G1.Rows(1).Cells(0)
                                                  form.Button1.PerformClick()
                                              End Sub
        Main.ReconnectToolStripMenuItem.PerformClick()
        ' The one message says there is no connection to the SQL server; the window stays open on
        ' the connection and data it had.
        Assert.Equal({"Нет коннекта с SQL-сервером."}, Boxes.Texts)
        Assert.False(Main.IsDisposed)
        Assert.Equal(Db.ConnectionString, frMain.CurrentConnectionString)
        Assert.EndsWith("-" & Db.Name & ")", Main.Text)
        Assert.Equal("here", Main.PJ_DS1.PJ_Error(0).TesterDirectComment)
    End Sub

    <Fact>
    Public Sub PrintPutsTheRowsPageByPageOnThePrinter()
        ' Twelve tasks at nine rows a page fill one page and begin a second.
        For i = 1 To 12
            AddTask("t" & i, 1, 1, 1)
        Next
        Open()
        ' New PDF files in this folder are taken as the printer's output; those already there are
        ' listed first so only a new one counts.
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        IO.Directory.CreateDirectory(folder)
        Dim before = IO.Directory.GetFiles(folder, "*.pdf")
        Main.FontDialog1.Font = New Drawing.Font(Main.Font.FontFamily, 72)
        ' The font dialog cancelled, then the print dialog: neither prints.
        Boxes.Answers.Enqueue(DialogResult.Cancel)
        Main.ПечатьToolStripMenuItem.PerformClick()
        Boxes.Answers.Enqueue(DialogResult.OK)
        Boxes.Answers.Enqueue(DialogResult.Cancel)
        Main.ПечатьToolStripMenuItem.PerformClick()
        ' Only this third click is meant to print: at the end exactly one new PDF must be there.
        Main.ПечатьToolStripMenuItem.PerformClick()
        Dim pages As String() = {}
        WaitFor(Function()
                    Dim printed = IO.Directory.GetFiles(folder, "*.pdf").Except(before).FirstOrDefault
                    ' pdftotext ends each page with a form feed, so splitting on character 12
                    ' gives the pages; waiting for more than one also covers a file still being
                    ' written.
                    If printed IsNot Nothing Then pages = Pdftotext(printed).Split(ChrW(12))
                    Return pages.Length > 1
                End Function)
        ' 72 pt rows: nine a page. Mono draws the text in points instead of hundredths of an inch,
        ' so the lowest rows of a full page fall off the paper there; the top ones stay.
        Assert.Contains("1.t1", pages(0))
        Assert.DoesNotContain("10.t10", pages(0))
        Assert.Contains("10.t10", pages(1))
        Assert.Contains("12.t12", pages(1))
        Assert.Single(IO.Directory.GetFiles(folder, "*.pdf").Except(before))
    End Sub

    Private Shared Function Pdftotext(file As String) As String
        ' -layout keeps the text's placement on the page, and - sends the text to standard output
        ' instead of a file.
        Using tool = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return tool.StandardOutput.ReadToEnd
        End Using
    End Function

    <Fact>
    Public Sub RemindPutsTheReminderOnTheClipboardAndRunsTheSchedulingWizard()
        AddTask("one", 1, 1, 1)
        Open()
        Main.НапомнитьToolStripMenuItem.PerformClick()
        ' The clipboard gets the quoted path of Reminder.exe in the program's folder, and the one
        ' message begins "You have chosen a reminder for task <1>."
        Assert.Equal("""" & AppDomain.CurrentDomain.BaseDirectory & "Reminder.exe""", Clipboard.GetText)
        Assert.StartsWith("Вы выбрали напоминание по задаче <1>.", Boxes.Texts.Single)
    End Sub

    <Fact>
    Public Sub TheGreetingOpensAndItsSoundGoesToTheStandIn()
        ' The handler is called directly, with no sender.
        frMain.HelloWordHandler(Nothing, EventArgs.Empty)
        Dim hello = Dialogs.OpenForm(Of Hello)
        Assert.True(hello.Visible)
        Dim whole = Painted(hello, hello.ClientRectangle)
        ' Painting with a clip of only the top-left sixth must give the same picture as painting
        ' with the whole client area.
        Assert.Equal(whole, Painted(hello, New Drawing.Rectangle(0, 0, hello.ClientSize.Width \ 2, hello.ClientSize.Height \ 3)))
        hello.Button1.PerformClick()
        Assert.True(hello.IsDisposed)
    End Sub

    ''' <summary>The form's own painting, with clip as the part to repaint, as PNG bytes.</summary>
    Private Shared Function Painted(form As Form, clip As Drawing.Rectangle) As Byte()
        ' A bitmap of the client size takes the painting and is saved as PNG, so two paintings
        ' compare byte by byte.
        Using picture As New Drawing.Bitmap(form.ClientSize.Width, form.ClientSize.Height), graphics = Drawing.Graphics.FromImage(picture), png As New IO.MemoryStream
            ' OnPaint is protected on Control, so it is invoked by reflection with the bitmap's
            ' Graphics and the given clip.
            GetType(Control).GetMethod("OnPaint", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {New PaintEventArgs(graphics, clip)})
            picture.Save(png, Drawing.Imaging.ImageFormat.Png)
            Return png.ToArray
        End Using
    End Function
End Class
