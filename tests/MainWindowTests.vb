Imports System.Windows.Forms
Imports Microsoft.Win32
Imports ProjectExplorer
Imports Xunit

''' <summary>frMain as the program joins it: its default instance, against a database on the stand-in.</summary>
Public Class MainWindowTests
    Inherits MainWindowBase

    <Fact>
    Public Sub TheFirstStartRunsTheWizardAndQuits()
        ' Passing False makes a missing value no error, so the first-start path runs on any
        ' machine.
        Registry.LocalMachine.DeleteValue("TrialCount", False)
        ' Counting first means only installer processes launched by this Show are counted.
        Dim before = Processes("InstallSQLStructure.exe").Count
        Dim first = Global.ProjectExplorer.My.MyProject.Forms.frMain
        first.Show()
        Dim started = Processes("InstallSQLStructure.exe").Count - before
        For Each pid In Processes("InstallSQLStructure.exe")
            Process.GetProcessById(pid).Kill()
        Next
        Assert.Equal(1, started)
        Assert.Equal(0, Registry.LocalMachine.GetValue("TrialCount"))
        Assert.StartsWith("Это первый запуск программы.", Boxes.Texts(0))
        ' Either outcome is accepted: on a first start the window must end up closed or hidden.
        Assert.True(first.IsDisposed Or Not first.Visible)
    End Sub

    <Fact>
    Public Sub OpensWithServerAndDatabaseInItsCaptionAndTheTasksWithTheirIcons()
        AddTask("one", 1, 2, 1)
        AddTask("two", 2, 2, 2)
        ' Only task 2 gets a comment, so the two rows must show different comment images.
        Scalar("INSERT INTO PJ_Comment (ToError, PrgDirectComment) VALUES (2, N'noted')")
        Open()
        Assert.EndsWith("(127.0.0.1-" & Db.Name & ")", Main.Text)
        Assert.True(Main.gr1.Bottom <= Main.BN1.Top)
        ' Two tasks plus the grid's new row.
        Assert.Equal(3, Main.gr1.Rows.Count)
        Assert.Equal("one", Main.gr1.Rows(0).Cells(4).Value)
        Assert.Equal(Icon, Main.gr1.Rows(0).Cells(3).Value)
        ' Column 5 holds the comment image as bytes, compared with the form's CommentNo and
        ' CommentYes streams.
        Assert.Equal(Main.CommentNo.ToArray, Main.gr1.Rows(0).Cells(5).Value)
        Assert.Equal(Main.CommentYes.ToArray, Main.gr1.Rows(1).Cells(5).Value)
        Assert.Equal(0, Main.PJ_DS1.PJ_Error(0).IsCommentsPresent)
        Assert.Equal(1, Main.PJ_DS1.PJ_Error(1).IsCommentsPresent)
    End Sub

    <Fact>
    Public Sub ThePlusButtonAddsATaskWithTheChosenIconsAndJournalsIt()
        AddTask("one", 1, 1, 1)
        Open()
        ' Project 2, programmer 1, type 2. The journal row "2:,,>1,2,2" lists these as programmer,
        ' project, type, with no old values.
        Choose(2, 1, 2)
        Main.BindingNavigatorAddNewItem.PerformClick()
        Assert.Equal(2, Scalar("SELECT count(*) FROM PJ_Error"))
        Assert.Equal(2, Scalar("SELECT ToProject FROM PJ_Error WHERE i = 2"))
        Assert.Equal(2, Scalar("SELECT ToErrorType FROM PJ_Error WHERE i = 2"))
        Assert.Equal({"2:,,>1,2,2"}, Journal())
        Assert.Equal(2, Main.PJ_DS1.PJ_Error.Count)
    End Sub

    <Fact>
    Public Sub AddingIsRefusedWhileASelectorIsUnchosen()
        AddTask("one", 1, 1, 1)
        Open()
        ' Type 0 is unchosen, so adding is refused with one message and no row is written.
        Choose(1, 1, 0)
        Main.BindingNavigatorAddNewItem.PerformClick()
        Assert.Equal(1, Scalar("SELECT count(*) FROM PJ_Error"))
        Assert.Equal({"Выберите иконки проекта, программиста и типа задачи."}, Boxes.Texts)
    End Sub

    <Fact>
    Public Sub TheGridsNewRowAddsATaskWithTheChosenIconsAndTakesItsText()
        AddTask("one", 1, 1, 1)
        AddTask("last", 1, 2, 1)
        Open()
        ' Starting on a task row makes the move to the new row below a real change of current
        ' cell.
        Main.gr1.CurrentCell = Main.gr1.Rows(0).Cells(4)
        Choose(2, 1, 2)
        Main.gr1.CurrentCell = Main.gr1.Rows(Main.gr1.NewRowIndex).Cells(4)
        Application.DoEvents()
        ' Entering the new row already creates task 3, before any text is typed.
        Assert.Equal(3, Main.gr1.CurrentRow.Cells(0).Value)
        Main.gr1.BeginEdit(False)
        Main.gr1.EditingControl.Text = "three"
        Main.gr1.EndEdit()
        Assert.Equal(3, Scalar("SELECT count(*) FROM PJ_Error"))
        Assert.Equal("three", Scalar("SELECT TesterDirectComment FROM PJ_Error WHERE i = 3"))
        Assert.Equal(2, Scalar("SELECT ToProject FROM PJ_Error WHERE i = 3"))
        Assert.Equal({"3:,,>1,2,2"}, Journal())
    End Sub

    ''' <summary>
    ''' The new row without icons warns and leaves the grid on it; once icons are added, a click
    ''' into it there (the click begins an edit of its cell) adds the task, and the task's text is
    ''' saved when the grid enters the new row again.
    ''' </summary>
    <Fact>
    Public Sub TheGridsNewRowInADatabaseWithoutIconsWarnsAndAddsOnceIconsAreAdded()
        ' This database gets no icon rows, unlike Db.
        Dim empty As New TestDatabase
        frMain.StopRequest = False
        frMain.CurrentConnectionString = empty.ConnectionString
        Main = Global.ProjectExplorer.My.MyProject.Forms.frMain
        Main.Show()
        Application.DoEvents()
        Main.gr1.CurrentCell = Main.gr1.Rows(Main.gr1.NewRowIndex).Cells(4)
        Dim warning As frWarning = Nothing
        ' The warning comes up through the message loop, so this polls for up to about five
        ' seconds. Dialogs has no action for frWarning, so the test closes it itself.
        For i = 1 To 100
            Application.DoEvents()
            warning = Dialogs.OpenForm(Of frWarning)
            If warning IsNot Nothing Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Assert.NotNull(warning)
        ' Setting DialogResult ends the warning's modal loop.
        warning.DialogResult = DialogResult.OK
        Assert.Equal(0, TestDatabase.Execute(empty.ConnectionString, "SELECT count(*) FROM PJ_Error"))
        Assert.False(Main.IsDisposed)
        AddIcons(empty.ConnectionString)
        ' After the icon rows are inserted, AddNewIcon is called once with each of the three
        ' RefreshType values set in OnNew.
        For Each kind In {ComboLib.Icon3.RefreshType.OnPro, ComboLib.Icon3.RefreshType.OnProg, ComboLib.Icon3.RefreshType.OnErr}
            ComboLib.Icon3.OnNew = kind
            Main.Icon31.AddNewIcon()
        Next
        ' As the summary says, a click into the new row begins an edit. Here the edit is begun
        ' first and the click handler is then raised directly.
        Main.gr1.BeginEdit(False)
        GridEvent("OnCellClick", 4, Main.gr1.NewRowIndex)
        Application.DoEvents()
        Assert.Equal(1, TestDatabase.Execute(empty.ConnectionString, "SELECT count(*) FROM PJ_Error"))
        ' The new task takes grid row 0, and the current cell stays on it.
        Assert.Equal(0, Main.gr1.CurrentCellAddress.Y)
        Main.gr1.BeginEdit(False)
        Main.gr1.EditingControl.Text = "Login page fails"
        ' Entering the new row again saves task 1's text and adds a second task.
        Main.gr1.CurrentCell = Main.gr1.Rows(Main.gr1.NewRowIndex).Cells(4)
        Application.DoEvents()
        Assert.Equal("Login page fails", TestDatabase.Execute(empty.ConnectionString, "SELECT TesterDirectComment FROM PJ_Error WHERE i = 1"))
        Assert.Equal(2, TestDatabase.Execute(empty.ConnectionString, "SELECT count(*) FROM PJ_Error"))
    End Sub

    <Fact>
    Public Sub AnEditedTextIsWrittenWhenTheCellIsLeft()
        AddTask("one", 1, 1, 1)
        Open()
        Main.gr1.CurrentCell = Main.gr1.Rows(0).Cells(4)
        Main.gr1.BeginEdit(False)
        Main.gr1.EditingControl.Text = "one, edited"
        ' EndEdit alone must write the text; no navigation follows before the query.
        Main.gr1.EndEdit()
        Assert.Equal("one, edited", Scalar("SELECT TesterDirectComment FROM PJ_Error WHERE i = 1"))
    End Sub

    <Fact>
    Public Sub SetChangesProjectProgrammerAndTypeAfterConfirmationAndJournalsOldAndNew()
        AddTask("one", 1, 1, 1)
        AddTask("two", 1, 1, 1)
        Open()
        Choose(2, 2, 2)
        ' With Answer at Yes, two confirmations are asked, for project and programmer; the type
        ' changes without one.
        Main.btSet.PerformClick()
        Assert.Equal({"Вы действительно хотите сменить проект?", "Вы действительно хотите сменить программиста?"}, Boxes.Texts)
        Assert.Equal(2, Scalar("SELECT ToProgrammer FROM PJ_Error WHERE i = 1"))
        Assert.Equal(2, Scalar("SELECT ToErrorType FROM PJ_Error WHERE i = 1"))
        Assert.Equal({"1:1,1,1>2,2,2"}, Journal())
        Assert.Equal(1, Main.BS1.Position)

        ' Declining keeps task 2's project at 1, puts the project selector back to 1 and journals
        ' nothing.
        Boxes.Answer = DialogResult.No
        Choose(2, 1, 2)
        Main.btSet.PerformClick()
        Assert.Equal(1, Scalar("SELECT ToProject FROM PJ_Error WHERE i = 2"))
        Assert.Equal(1, Main.Icon31.CurProjKey)
        Assert.Single(Journal())

        ' The project confirmed and the programmer declined: the task keeps its project too.
        Boxes.Answers.Enqueue(DialogResult.Yes)
        ' The queued Yes answers the project question, and the programmer question falls back to
        ' Answer, which is No.
        Choose(2, 2, 2)
        Main.btSet.PerformClick()
        Assert.Equal(1, Main.PJ_DS1.PJ_Error(1).ToProject)
        Assert.Equal(1, Main.Icon31.CurProjKey)
        Assert.Equal(1, Scalar("SELECT ToProject FROM PJ_Error WHERE i = 2"))
        Assert.Single(Journal())
    End Sub

    <Fact>
    Public Sub DeleteJournalsAndRemovesATaskButKeepsOneWithComments()
        ' Tasks 1 to 4; task 1 already has a comment when the window loads.
        For Each task In {"one", "two", "three", "four"}
            AddTask(task, 1, 1, 1)
        Next
        Scalar("INSERT INTO PJ_Comment (ToError, PrgDirectComment) VALUES (1, N'noted')")
        Open()
        Main.BindingNavigatorDeleteItem.PerformClick()
        Main.BS1.Position = 1
        ' This comment exists only in the database, not in the loaded rows. The assertions still
        ' expect this delete to be refused with the second message.
        Scalar("INSERT INTO PJ_Comment (ToError, PrgDirectComment) VALUES (2, N'late')")
        Main.BindingNavigatorDeleteItem.PerformClick()
        ' NewRowIndex - 1 is the last task row, task 4.
        Main.gr1.CurrentCell = Main.gr1.Rows(Main.gr1.NewRowIndex - 1).Cells(4)
        Main.BindingNavigatorDeleteItem.PerformClick()
        Application.DoEvents()
        Assert.Equal(3, Scalar("SELECT count(*) FROM PJ_Error"))
        Assert.Null(Scalar("SELECT i FROM PJ_Error WHERE i = 4"))
        Assert.Equal(2, Boxes.Texts.Count)
        Assert.All(Boxes.Texts, Sub(t) Assert.Equal("По этой записи сохранена переписка. Удалить окончательно ее нельзя.", t))
        ' Tasks 2 and 4 are journaled with all values empty; task 1's refused delete leaves no
        ' row.
        Assert.Equal({"2:,,>,,", "4:,,>,,"}, Journal())
        Assert.Equal(DataRowState.Deleted, Main.PJ_DS1.PJ_Error(3).RowState)
        ' Task 2 stays in the dataset unchanged, while task 4 is marked deleted.
        Assert.Equal(DataRowState.Unchanged, Main.PJ_DS1.PJ_Error(1).RowState)
        Assert.Equal(3, Main.gr1.NewRowIndex)
    End Sub

    <Fact>
    Public Sub FilterShowsTheChosenTasksAndAllWhenNoneIsChosen()
        AddTask("one", 1, 1, 1)
        AddTask("two", 2, 1, 2)
        AddTask("three", 2, 2, 2)
        Open()
        ' A zero selector filters nothing. Project 2 with type 2 matches tasks 2 and 3, adding
        ' programmer 2 leaves task 3, and all zeros shows all three.
        Choose(2, 0, 2)
        Main.btFilter.PerformClick()
        Assert.Equal(2, Main.BS1.Count)
        Choose(2, 2, 0)
        Main.btFilter.PerformClick()
        Assert.Equal(1, Main.BS1.Count)
        Choose(0, 0, 0)
        Main.btFilter.PerformClick()
        Assert.Equal(3, Main.BS1.Count)
    End Sub

    <Fact>
    Public Sub AcceptChangesCommitsTheRowsAndClearsTheFoundKeys()
        AddTask("one", 1, 1, 1)
        Open()
        Main.PJ_DS1.PJ_Error(0).TesterDirectComment = "changed"
        ' Both the modified row and this key row must be cleared by AcceptChanges.
        Main.FindNameKey.Rows.Add(1)
        Main.BindingNavigatorAcceptChanges.PerformClick()
        Assert.Equal(DataRowState.Unchanged, Main.PJ_DS1.PJ_Error(0).RowState)
        Assert.Equal(0, Main.FindNameKey.Count)
    End Sub

    <Fact>
    Public Sub OneClickModeKeepsTheChosenTypeFromRowToRow()
        AddTask("one", 1, 1, 1)
        AddTask("two", 2, 2, 2)
        Open()
        ' Moving to task 2 sets the selectors from it, so the type becomes 2.
        Main.BS1.MoveNext()
        Assert.Equal(2, Main.Icon31.CurTypeKey)
        ' OneClickMode is shared, so Finally resets it even when an assertion fails and keeps it
        ' from leaking into other tests.
        frMain.OneClickMode = True
        Try
            Main.Icon31.CurTypeKey = 2
            ' Back on task 1 the project follows the row, but the type keeps the chosen 2.
            Main.BS1.MovePrevious()
            Assert.Equal(1, Main.Icon31.CurProjKey)
            Assert.Equal(2, Main.Icon31.CurTypeKey)
        Finally
            frMain.OneClickMode = False
        End Try
    End Sub

    <Fact>
    Public Sub SerialClickModeCyclesTheTypeAndWritesOnceWhenTheMouseLeaves()
        AddTask("one", 1, 1, 1)
        AddTask("two", 2, 2, 2)
        Open()
        Main.SerialClickMode = True
        ' Each click on icon column 3 switches the type in the dataset only. The database keeps 1
        ' until the mouse leaves, which gives one write and one journal row.
        GridEvent("OnCellClick", 3, 0)
        Assert.Equal(2, Main.PJ_DS1.PJ_Error(0).ToErrorType)
        GridEvent("OnCellClick", 3, 0)
        Assert.Equal(1, Main.PJ_DS1.PJ_Error(0).ToErrorType)
        GridEvent("OnCellClick", 3, 0)
        Assert.Equal(1, Scalar("SELECT ToErrorType FROM PJ_Error WHERE i = 1"))
        GridEvent("OnCellMouseLeave", 3, 0)
        Assert.Equal(2, Scalar("SELECT ToErrorType FROM PJ_Error WHERE i = 1"))
        Assert.Equal({"1:1,1,1>1,1,2"}, Journal())

        ' Filtered, the grid's first row is the table's second.
        Choose(2, 0, 0)
        Main.btFilter.PerformClick()
        GridEvent("OnCellClick", 3, 0)
        GridEvent("OnCellClick", 3, 0)
        GridEvent("OnCellMouseLeave", 3, 0)
        Assert.Equal(1, Scalar("SELECT ToErrorType FROM PJ_Error WHERE i = 2"))
        Assert.Equal(2, Scalar("SELECT ToProject FROM PJ_Error WHERE i = 2"))
        Assert.Equal({"1:1,1,1>1,1,2", "2:2,2,2>2,2,1"}, Journal())
    End Sub

    <Fact>
    Public Sub ToTrayHidesTheWindowAndTheMenuItemClosesIt()
        AddTask("one", 1, 1, 1)
        Open()
        ' With chTray checked, Close only hides the window and does not dispose it.
        Main.chTray.Checked = True
        Main.Close()
        Assert.False(Main.Visible)
        Assert.False(Main.IsDisposed)
        Main.chTray.Checked = False
        ' Unchecked, the menu item closes the window for good, and the tray icon no longer holds
        ' an icon.
        Main.ЗавершениеРаботыToolStripMenuItem.PerformClick()
        Assert.True(Main.IsDisposed)
        Assert.Null(Main.NotifyIcon1.Icon)
    End Sub
End Class
