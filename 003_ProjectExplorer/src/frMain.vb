''' <summary>
''' Loads the task table PJ_Error and the error type, programmer and project tables from SQL Server
''' into PJ_DS1, shows the tasks in gr1 through BS1, and lets the user set a task's project,
''' programmer and type from the Icon31 selectors. Each edit is sent to the server when it happens
''' through WriteToSQL, and the keys a task had before a change are kept in OldProg, OldProj and
''' Oldtype for that call. FormLoad keeps the grid and binding handlers idle while frMain_Load fills
''' the tables, and NewConnect runs that load again after CurrentConnectionString has been changed.
''' Closing can hide the window to the tray, keys in FindNameKey and FindComKey mark grid rows with
''' red numbers, and printing pages through the grid rows.
''' </summary>
Public Class frMain
    ''' <summary>
    ''' Set when loading fails so that BS1_AddingNew ignores adds while the application exits.
    ''' </summary>
    Public Shared StopRequest As Boolean = False
    ''' <summary>
    ''' Read by every table adapter in frMain_Load, so a new value takes effect on the next
    ''' NewConnect. It is declared without a type and is therefore an Object.
    ''' </summary>
    Public Shared CurrentConnectionString = My.Settings.SQLConnectionString0
    ''' <summary>
    ''' Holds the designer caption from the first load, so a reload puts the server and database
    ''' after that caption and does not repeat them.
    ''' </summary>
    Private Shared DesignTimeCaption As String = ""
    ''' <summary>
    ''' When set, moving between tasks leaves the type selector where the user put it (see
    ''' BS1_CurrentChanged).
    ''' </summary>
    Public Shared OneClickMode As Boolean = My.Settings.OneClickMode

    ''' <summary>
    ''' Setting FormLoad makes the CurrentChanged, RowsAdded and FormClosing handlers skip while
    ''' frMain_Load refills the tables with CurrentConnectionString.
    ''' </summary>
    Public Sub NewConnect()
        If DebugTraceMode Then DebugTrace.Add("NewConnect.")
        FormLoad = True
        ' frMain_Load uses neither argument, so it can be called directly with Nothing.
        frMain_Load(Nothing, Nothing)

    End Sub
    Private Sub frMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Refresh()
    End Sub
    Private Sub frMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tray icon reuses the form's icon.
        NotifyIcon1.Icon = Me.Icon
        ' Mono scales the grid to its font after the form's first Resize, so the grid lay over the
        ' navigator: the layout is made again on the scaled sizes.
        frMain_Resize(Nothing, Nothing)
        ' A missing TrialCount value in HKLM marks the first start: the structure installer is
        ' launched from the current directory, the counter is set to 0, and the user is told to
        ' create the database structure and restart.
        If My.Computer.Registry.LocalMachine.GetValue("TrialCount") Is Nothing Then
            Process.Start(Environment.CurrentDirectory & "\InstallSQLStructure.exe")
            My.Computer.Registry.LocalMachine.SetValue("TrialCount", 0)
            MsgBox("Это первый запуск программы. Необходимо создать в SQL-сервере требуемую структуру данных." & vbCrLf & _
                   "После создания этой структуры и настройки строк коннекта - перезапустите программу снова.", MsgBoxStyle.Critical)
            Application.Exit()
        Else
            ' On later starts the counter goes up by one. The registry value is an Object, so the
            ' addition is late-bound.
            My.Computer.Registry.LocalMachine.SetValue("TrialCount", My.Computer.Registry.LocalMachine.GetValue("TrialCount") + 1)
        End If

        ' The connection is opened only to read DataSource and Database for the caption. If it
        ' cannot be opened, the form closes and the method returns before any table is filled.
        Try
            Dim conn As New SqlClient.SqlConnection(CurrentConnectionString)
            conn.Open()
            If DesignTimeCaption = "" Then DesignTimeCaption = Me.Text
            ' For example, a caption "Tasks" on server S with database D becomes "Tasks (S-D)",
            ' and the tray tooltip shows the same text.
            Me.Text = DesignTimeCaption & " (" & conn.DataSource & "-" & conn.Database & ")"
            NotifyIcon1.Text = Me.Text
            conn.Close()
        Catch ex As SqlClient.SqlException
            MsgBox("Нет коннекта с SQL-сервером.")
            Me.Close()
            Exit Sub
        End Try

        ' Each adapter is pointed at the current string, including the comment, state log and find
        ' adapters, which are not filled here but whose connections FormClosing closes.
        PJ_CommentTA1.Connection.ConnectionString = CurrentConnectionString
        PJ_ErrorTA1.Connection.ConnectionString = CurrentConnectionString
        PJ_ErrorTypeTA1.Connection.ConnectionString = CurrentConnectionString
        PJ_ProgTA1.Connection.ConnectionString = CurrentConnectionString
        PJ_ProjectTA1.Connection.ConnectionString = CurrentConnectionString
        PJ_StateLogTA1.Connection.ConnectionString = CurrentConnectionString
        FindTableAdapter1.Connection.ConnectionString = CurrentConnectionString

        ' The cursor is restored only on the success path at the end of the method.
        Dim OldCursor As System.Windows.Forms.Cursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor

        ' The progress dialog runs its modal loop on its own thread because this thread is blocked
        ' in the Fill calls. The thread is aborted once loading succeeds.
        Dim progressThread As New Threading.Thread(AddressOf Progress)
        progressThread.Start()

        ' Mono's grid, left on its new row while Fill resets the list, asks BS1 for a new task and
        ' shows one row only; without the new row during the load it shows the rows loaded.
        gr1.AllowUserToAddRows = False
        With PJ_DS1
            Try
                ' Tasks are filled first, then the three lookup tables that Icon31 and the new-row
                ' code read by index.
                PJ_ErrorTA1.Fill(.PJ_Error)
                PJ_ErrorTypeTA1.Fill(.PJ_ErrorType)
                PJ_ProgTA1.Fill(.PJ_Prog)
                PJ_ProjectTA1.Fill(.PJ_Project)

                ' The Hello form is scheduled when the start counter leaves remainder 1 against
                ' the TrialCount setting. With a setting of 10, that is starts 1, 11, 21 and so
                ' on. The handler runs at the first idle moment, after loading is done.
                If My.Computer.Registry.LocalMachine.GetValue("TrialCount") Mod My.Settings.TrialCount = 1 Then AddHandler Application.Idle, AddressOf HelloWordHandler
                ' The two comment images are encoded into the streams. Each row later takes its
                ' own byte copy through ToArray.
                My.Resources.i202.Save(CommentYes)
                My.Resources.i113.Save(CommentNo)
                CommentYes.Position = 0 : CommentNo.Position = 0
                ' Each task whose IsCommentsPresent is 1 gets the "comments" icon; any other value
                ' gets the "no comments" icon.
                For i As Integer = 0 To .PJ_Error.Rows.Count - 1
                    If PJ_DS1.PJ_Error.Rows(i)("IsCommentsPresent") = 1 Then
                        PJ_DS1.PJ_Error(i).CommentIcon = CommentYes.ToArray
                    Else
                        PJ_DS1.PJ_Error(i).CommentIcon = CommentNo.ToArray
                    End If
                Next
                ' The icon assignments would otherwise leave every row Modified; accepting returns
                ' the rows to Unchanged.
                PJ_DS1.PJ_Error.AcceptChanges()
            Catch ex As SqlClient.SqlException
                ' StopRequest keeps BS1_AddingNew from writing while the exit runs. The message
                ' shows the connection string and the server's error text.
                StopRequest = True
                MsgBox("Невозможно загрузить данные из SQL-сервера <" & PJ_ErrorTA1.Connection.ConnectionString & ">." & vbCrLf & ex.Message, MsgBoxStyle.Critical)
                Application.Exit()
                Exit Sub
            End Try

            Try
                ' Icon31 loads its images and then builds its selectors from the type, programmer
                ' and project tables and their adapters. Any exception here ends the program.
                Icon31.ResourceLoad()
                Icon31.InitialLoad(PJ_DS1, PJ_ErrorTypeTA1, PJ_ProgTA1, PJ_ProjectTA1)
            Catch ex As Exception
                StopRequest = True
                MsgBox("Невозможно инициализировать комбобоксы, необходимые для работы программы." & vbCrLf & ex.Message, MsgBoxStyle.Critical)
                Application.Exit()
                Exit Sub
            End Try

        End With

        ' FormLoad is cleared only after both steps succeed, so on a failed load the guarded
        ' handlers stay idle.
        FormLoad = False
        ' The new row removed for the load comes back here.
        gr1.AllowUserToAddRows = True
        progressThread.Abort()
        Me.Cursor = OldCursor
        If DebugTraceMode Then DebugTrace.Add("Form1_Load. End." & My.Computer.Registry.LocalMachine.GetValue("TrialCount"))
    End Sub
    ''' <summary>
    ''' Entries are added only in DebugTraceMode, and the collection is emptied by the
    ''' accept-changes button.
    ''' </summary>
    Public DebugTrace As New Collection
    Public DebugTraceMode As Boolean = My.Settings.DebugTrace
    ''' <summary>
    ''' When set, clicks on the type column cycle the task through the types (see gr1_CellClick).
    ''' </summary>
    Public SerialClickMode As Boolean = My.Settings.SerialClickMode
    ''' <summary>
    ''' Counts clicks on a type cell since the mouse last left it. A value of 0 marks the first
    ''' click of a series.
    ''' </summary>
    Private Shared SerialClickCount As Integer = 0
    ''' <summary>
    ''' Runs on the progress thread, where ShowDialog blocks until that form closes or the thread
    ''' ends.
    ''' </summary>
    Public Sub Progress()
        Dim progressForm As New frProgress
        progressForm.ShowDialog()
    End Sub
    Private Sub frMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If DebugTraceMode Then DebugTrace.Add("frMain_FormClosing.")
        ' Closes made during a load, such as the one after a failed connection, go ahead without
        ' the tray check and without closing connections.
        If FormLoad Then Exit Sub
        ' With chTray checked, every close, including the exit menu item, only hides the window. A
        ' double-click on the tray icon shows it again.
        If chTray.Checked Then Me.Visible = False : e.Cancel = True : Exit Sub
        PJ_CommentTA1.Connection.Close()
        PJ_ErrorTA1.Connection.Close()
        PJ_ErrorTypeTA1.Connection.Close()
        PJ_ProgTA1.Connection.Close()
        PJ_ProjectTA1.Connection.Close()

        PJ_StateLogTA1.Connection.Close()

        FindTableAdapter1.Connection.Close()

    End Sub

    ''' <summary>
    ''' Gives other forms access to the form's data set.
    ''' </summary>
    Public ReadOnly Property frMain_PJ_DS1() As DS_Definition.PJ_DS
        Get
            Return Me.PJ_DS1
        End Get
    End Property

    Private Sub btSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSet.Click
        If DebugTraceMode Then DebugTrace.Add("btSet_Click.")
        ' Nothing changes while Icon31.IsIconSetting(True) reports True.
        If Icon31.IsIconSetting(True) Then Exit Sub

        With PJ_DS1
            ' Finds the PJ_Error index of the current task by its key "i", skipping deleted rows.
            ' When no row matches, the loop leaves RowIndex equal to Count. For example, with 3
            ' rows and no match, RowIndex is 3 and the user is told the row exists only in the
            ' grid.
            Dim CurDBKey As Integer = CType(BS1.Current, DataRowView).Item("i")

            Dim RowIndex As Integer
            For RowIndex = 0 To .PJ_Error.Count - 1
                If .PJ_Error.Item(RowIndex).RowState = DataRowState.Deleted Then Continue For
                If .PJ_Error.Item(RowIndex).i = CurDBKey Then Exit For
            Next
            If RowIndex = .PJ_Error.Count Then MsgBox("Это фиктивная строка, отображаемая пока только в сетке. В ДатаСет она еще не занесена.") : Exit Sub

            ' The keys before the change are saved first, because SQL_UpdateIcon at the end
            ' receives them as the old values.
            SetCurrentProgProjTypeForStatistic(RowIndex)
            ' Kept so that a declined programmer change can put back the project icon as well as
            ' the project key.
            Dim OldProjIcon As Object = .PJ_Error(RowIndex)("ProjectIcon")
            If .PJ_Error(RowIndex).ToProject <> Icon31.CurProjKey Then
                Dim answer As Integer = MsgBox("Вы действительно хотите сменить проект?", MsgBoxStyle.YesNo)
                ' Declining resets the selectors from the current row and abandons the whole change,
                ' including the type.
                If answer = MsgBoxResult.Yes Then
                    .PJ_Error(RowIndex).ToProject = Icon31.CurProjKey
                    .PJ_Error(RowIndex).ProjectIcon = Icon31.CurProjIcon
                Else
                    Me.BS1_CurrentChanged(Nothing, Nothing)
                    Exit Sub
                End If
            End If

            ' The programmer change asks for confirmation in the same way as the project change.
            If .PJ_Error(RowIndex).ToProgrammer <> Icon31.CurProgKey Then
                Dim answer As Integer = MsgBox("Вы действительно хотите сменить программиста?", MsgBoxStyle.YesNo)
                If answer = MsgBoxResult.Yes Then
                    .PJ_Error(RowIndex).ToProgrammer = Icon31.CurProgKey
                    .PJ_Error(RowIndex).ProgrammerIcon = Icon31.CurProgIcon
                Else
                    ' A project change confirmed above is abandoned with the rest.
                    If .PJ_Error(RowIndex).ToProject <> OldProj Then .PJ_Error(RowIndex).ToProject = OldProj : .PJ_Error(RowIndex)("ProjectIcon") = OldProjIcon
                    Me.BS1_CurrentChanged(Nothing, Nothing)
                    Exit Sub
                End If
            End If

            ' The type is applied without confirmation whenever the project and programmer steps
            ' have not been abandoned.
            .PJ_Error.Item(RowIndex).ToErrorType = Icon31.CurTypeKey
            .PJ_Error.Item(RowIndex).ErrorIcon = Icon31.CurTypeIcon
            ' The server update receives the database key, the data set index and the three old
            ' keys.
            WriteToSQL.SQL_UpdateIcon(CurDBKey, RowIndex, OldProg, OldProj, Oldtype)

            ' Moving to the next task lets repeated presses of the button apply the same selection
            ' down the list.
            Me.BS1.MoveNext()
        End With
    End Sub
    ''' <summary>
    ''' Keys saved before a change by SetCurrentProgProjTypeForStatistic, with -1 standing for a
    ''' null column.
    ''' </summary>
    Dim OldProg As Integer
    Dim OldProj As Integer
    Dim Oldtype As Integer
    ''' <summary>
    ''' Stores the row's current programmer, project and type keys in OldProg, OldProj and Oldtype.
    ''' A null column is stored as -1.
    ''' </summary>
    Private Sub SetCurrentProgProjTypeForStatistic(ByVal DataSetIndex)
        With PJ_DS1
            If .PJ_Error.Item(DataSetIndex).IsToProgrammerNull Then
                OldProg = -1
            Else
                OldProg = .PJ_Error.Item(DataSetIndex).ToProgrammer
                OldProg = CType(BS1.Current, DataRowView).Row.Item("ToProgrammer")
            End If
            If .PJ_Error.Item(DataSetIndex).IsToProjectNull Then
                OldProj = -1
            Else
                OldProj = .PJ_Error.Item(DataSetIndex).ToProject
            End If
            If .PJ_Error.Item(DataSetIndex).IsToErrorTypeNull Then
                Oldtype = -1
            Else
                Oldtype = .PJ_Error.Item(DataSetIndex).ToErrorType
            End If
        End With
    End Sub

    Private Sub BS1_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles BS1.AddingNew
        ' Adds are ignored once loading has failed.
        If StopRequest Then Exit Sub

        If DebugTraceMode Then DebugTrace.Add("BS1_AddingNew.")
        With PJ_DS1
            Try
                Dim newRow As DS_Definition.PJ_DS.PJ_ErrorRow
                ' AddPJ_ErrorRow puts the new row into PJ_Error itself, using the type, project
                ' and programmer rows at the selectors' data set indexes, the user's domain\name
                ' signature, the current time, a comments flag of 0, the selector icons and a copy
                ' of the "no comments" icon. BS1 then receives this row as its new object, and the
                ' row is inserted on the server.
                newRow = .PJ_Error.AddPJ_ErrorRow("",
                                             .PJ_ErrorType.Item(Icon31.CurTypeDS_Index),
                                             .PJ_Project.Item(Icon31.CurProjDS_Index),
                                             .PJ_Prog.Item(Icon31.CurProgDS_Index),
                                             Environment.UserDomainName & "\" & Environment.UserName, Now, 0,
                                             Icon31.CurTypeIcon, Icon31.CurProgIcon, Icon31.CurProjIcon,
                                             CommentNo.ToArray)

                e.NewObject = newRow
                WriteToSQL.SQL_Insert(newRow)
            Catch ex As Exception
                ' Any failure, including invalid selector indexes, leaves e.NewObject unset. The
                ' warning runs its modal loop on a new thread so this handler returns at once.
                Dim warningThread As New Threading.Thread(AddressOf WarningMessage)
                warningThread.Start()
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Thread body for the warning dialogs started in BS1_AddingNew and NewRowEntered.
    ''' </summary>
    Private Sub WarningMessage()
        Dim warningForm As New frWarning
        warningForm.ShowDialog()
    End Sub
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        If DebugTraceMode Then DebugTrace.Add("BS1_AddNewItem.")
        If Not Icon31.IsIconSetting(True) Then
            ' BS1_AddingNew adds the row to PJ_Error itself; Mono's BindingSource then refuses to
            ' add that row to its view a second time, which leaves nothing undone.
            Try : BS1.AddNew() : Catch ex As InvalidOperationException : End Try
        End If
    End Sub


    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' Mono's grid moves onto its new row when the last task goes, and adds a task there;
        ' without the new row during the delete it stays on the last task, as Windows' does.
        gr1.AllowUserToAddRows = False
        ' WriteToSQL.SQL_DeleteCurrent deletes the current task.
        WriteToSQL.SQL_DeleteCurrent()
        gr1.AllowUserToAddRows = True
    End Sub

    Private Sub BindingNavigatorAcceptChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAcceptChanges.Click
        ' In debug mode, the session log and stack trace forms are opened before the changes are
        ' accepted.
        If DebugTraceMode Then
            Dim sessionLog As New frDebugSaveChanges
            sessionLog.Show()
            DebugTrace.Add("AcceptChanges.")
            If DebugTraceMode Then Dim stackTraceForm As New frDebugStackTrace : stackTraceForm.Show()
        End If

        DebugTrace.Add("AcceptChanges.")
        Try
            ' This only marks PJ_Error's rows as Unchanged; no adapter update runs here.
            PJ_DS1.PJ_Error.AcceptChanges()
        Catch ex As Exception
            MsgBox("Ошибка AcceptChanges." & vbCrLf & ex.Message)
        End Try

        Me.gr1.Refresh()
        DebugTrace.Clear()
        ' Emptying the find tables turns the marked row numbers grey again on the next paint.
        FindNameKey.Clear()
        FindComKey.Clear()
    End Sub

    Private Sub BS1_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BS1.CurrentChanged
        ' Copies the current task's keys into the selectors, so a later btSet or new row starts
        ' from that task's values.
        If FormLoad Then Exit Sub
        ' Mono's grid moves BS1 onto the last task as it enters its new row: the selectors keep the
        ' icons chosen for the task that the new row adds.
        If gr1.CurrentCellAddress.Y = gr1.NewRowIndex Then Exit Sub
        If BS1.Current Is Nothing Then Exit Sub
        If DebugTraceMode Then DebugTrace.Add("BS1_CurrentChanged. DbKey=" & CType(BS1.Current, DataRowView).Row.Item("i"))
        ' With no tasks loaded there are no keys to copy.
        If Me.PJ_DS1.PJ_Error.Rows.Count = 0 Then Exit Sub

        Icon31.CurProjKey = CType(BS1.Current, DataRowView).Row.Item("ToProject")
        Icon31.CurProgKey = CType(BS1.Current, DataRowView).Row.Item("ToProgrammer")
        ' Outside OneClickMode the type selector follows the task too.
        If Not OneClickMode Then Icon31.CurTypeKey = CType(BS1.Current, DataRowView).Row.Item("ToErrorType")

    End Sub

    ''' <summary>
    ''' Prefills the grid's new row: column 0 holds the key, columns 1 to 3 the project, programmer
    ''' and type icons, column 4 the text, and column 5 the comment icon.
    ''' </summary>
    Private Sub gr1_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles gr1.DefaultValuesNeeded
        With e.Row
            ' Nothing is filled for index -1, or when PJ_Error is empty because the first rows of
            ' the lookup tables are read as fallbacks.
            If .Index = -1 Then Exit Sub
            If Me.PJ_DS1.PJ_Error.Rows.Count = 0 Then Exit Sub
            If DebugTraceMode Then DebugTrace.Add("Grid_DefaultValuesNeeded.")
            e.Row.Cells(0).Value = 9999999
            ' A selector with no icon falls back to the first row of its lookup table.
            If Icon31.CurProjIcon Is Nothing Then
                .Cells(1).Value = Me.PJ_DS1.PJ_Project(0).ProjectIcon
            Else
                .Cells(1).Value = Icon31.CurProjIcon
            End If
            If Icon31.CurProgIcon Is Nothing Then
                .Cells(2).Value = Me.PJ_DS1.PJ_Prog(0).ProgrammerIcon
            Else
                .Cells(2).Value = Icon31.CurProgIcon
            End If
            If Icon31.CurTypeIcon Is Nothing Then
                .Cells(3).Value = Me.PJ_DS1.PJ_ErrorType(0).ErrorIcon
            Else
                .Cells(3).Value = Icon31.CurTypeIcon
            End If
            .Cells(4).Value = ""
            .Cells(5).Value = CommentNo.ToArray

        End With

    End Sub

    Private Sub gr1_RowsAdded1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles gr1.RowsAdded
        If FormLoad Then Exit Sub
        If DebugTraceMode Then DebugTrace.Add("Grid_RowsAdded.")
        If Icon31.IsIconSetting(False) Then Exit Sub

    End Sub

    ''' <summary>
    ''' Builds a PJ_Error row from the selector keys and icons with an empty text, the user's
    ''' signature, the current time and no comments.
    ''' </summary>
    Private Sub gr1_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles gr1.UserAddedRow
        With PJ_DS1
            If DebugTraceMode Then DebugTrace.Add("Grid_UserAddedRow. " & "RowIndex=" & e.Row.Index)
            Dim newRow As DataRow = .PJ_Error.NewRow
            newRow.Item("ToProgrammer") = Icon31.CurProgKey
            newRow.Item("ProgrammerIcon") = Icon31.CurProgIcon
            newRow("ToProject") = Icon31.CurProjKey
            newRow("ProjectIcon") = Icon31.CurProjIcon
            newRow("ToErrorType") = Icon31.CurTypeKey
            ' Without a type icon the row falls back to the first type row and key 1; otherwise it
            ' takes the chosen type's icon.
            If Icon31.CurTypeIcon Is Nothing Then newRow("ErrorIcon") = .PJ_ErrorType.Item(0).ErrorIcon : newRow("ToErrorType") = 1 Else newRow("ErrorIcon") = Icon31.CurTypeIcon
            newRow("CommentIcon") = CommentNo.ToArray
            newRow("TesterDirectComment") = ""
            newRow("CreateSignature") = Environment.UserDomainName & "\" & Environment.UserName
            newRow("CreateDate") = Now
            newRow("IsCommentsPresent") = 0
            ' The server insert happens before the row is added to the table, so a failing Add
            ' still leaves the row on the server.
            WriteToSQL.SQL_Insert(newRow)

            Try
                ' Add throws when the table already holds a row with this "i". The session log is
                ' then opened, and a message names that key.
                .PJ_Error.Rows.Add(newRow)
            Catch ex As Exception

                Dim sessionLog As New frDebugSaveChanges
                sessionLog.Show()
                MsgBox("Ошибка. Запись с ключом <" & newRow("i") & "> уже сужествует в DS.", MsgBoxStyle.Critical)
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Mono's grid asks BS1 for a task of its own once its current cell has entered the new row,
    ''' and BS1's refusal of the task that BS1_AddingNew adds there ends the program. BS1 takes no
    ''' new task until that move is over; the new row then adds the task as the navigator's + does
    ''' (with no icons chosen the add fails as in BS1_AddingNew, with frWarning), and the grid
    ''' moves onto the last task.
    ''' </summary>
    Private Sub gr1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gr1.RowEnter
        If FormLoad Or e.RowIndex <> gr1.NewRowIndex Then Exit Sub
        ' Setting AllowNew makes the BindingSource raise a list reset. That reset is silenced so
        ' the grid does not rebuild in the middle of its row change.
        BS1.RaiseListChangedEvents = False : BS1.AllowNew = False : BS1.RaiseListChangedEvents = True
        ' BeginInvoke runs NewRowEntered after the grid has finished entering the row.
        BeginInvoke(New MethodInvoker(AddressOf NewRowEntered))
    End Sub
    Private Sub NewRowEntered()
        ' Returns AllowNew to the value the underlying list supplies.
        BS1.ResetAllowNew()
        If Icon31.IsIconSetting(False) Then
            Call New Threading.Thread(AddressOf WarningMessage).Start()
        Else
            Try : BS1.AddNew() : Catch ex As InvalidOperationException : End Try
        End If
        ' Moves to the last task in the same column. When NewRowIndex is 0 there are no tasks and
        ' the current cell stays.
        If gr1.NewRowIndex > 0 Then gr1.CurrentCell = gr1.Rows(gr1.NewRowIndex - 1).Cells(gr1.CurrentCell.ColumnIndex)
    End Sub

    Private Sub gr1_CancelRowEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.QuestionEventArgs) Handles gr1.CancelRowEdit
        If DebugTraceMode Then DebugTrace.Add("Grid_CancelRowEdit.")
    End Sub

    Private Sub gr1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles gr1.DataError
        ' Handling the event keeps the grid's default error dialog from appearing; the error is
        ' only traced.
        If DebugTraceMode Then DebugTrace.Add("Grid_DataError. " & "RowIndex=" & e.RowIndex)
    End Sub
    Private Sub gr1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gr1.CellEndEdit
        If DebugTraceMode Then DebugTrace.Add("Grid_CellEndEdit. " & "RowIndex=" & e.RowIndex)
        ' The edited task's key is taken from column 0, and SQL_Update sends that task to the
        ' server.
        Dim key As Integer = gr1.Rows(e.RowIndex).Cells(0).Value
        WriteToSQL.SQL_Update(key)
    End Sub

    Private Sub btFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFilter.Click
        If DebugTraceMode Then DebugTrace.Add("Filter")
        ' A selector named "Icon0" counts as no choice, so with all three at "Icon0" the filter is
        ' removed.
        If Icon31.CurTypeName = "Icon0" And Icon31.CurProgName = "Icon0" And Icon31.CurProjName = "Icon0" Then
            BS1.RemoveFilter()
        Else
            ' filter starts as Nothing, which the Is Nothing tests use to tell the first clause
            ' from later ones.
            Dim filter As String
            If Not Icon31.CurTypeName = "Icon0" Then filter = "ToErrorType='" & Icon31.CurTypeKey & "'"
            If Not Icon31.CurProgName = "Icon0" Then
                If filter Is Nothing Then
                    filter = "ToProgrammer='" & Icon31.CurProgKey & "'"
                Else
                    filter += " and " & "ToProgrammer='" & Icon31.CurProgKey & "'"
                End If
            End If
            ' For example, with type 2 and project 5 chosen and no programmer, filter becomes
            ' "ToErrorType='2' and ToProject='5'".
            If Not Icon31.CurProjName = "Icon0" Then
                If filter Is Nothing Then
                    filter = filter + "ToProject='" & Icon31.CurProjKey & "'"
                Else
                    filter += " and " & "ToProject='" & Icon31.CurProjKey & "'"
                End If
            End If

            ' A new DataView over PJ_Error becomes BS1's source, with the filter set on it.
            Dim view As DataView = PJ_DS1.DefaultViewManager.CreateDataView(PJ_DS1.PJ_Error)
            view.RowFilter = filter
            BS1.DataSource = view
            ' Mono's BindingSource clears the new view's RowFilter with its own empty Filter.
            BS1.Filter = filter
        End If
    End Sub

    Private Sub gr1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gr1.CellClick
        If DebugTraceMode Then DebugTrace.Add("Grid_CellClick. " & "RowIndex=" & e.RowIndex)
        ' A click into the new row where the grid already stands (after an add without icons) adds
        ' the task as entering the new row does; the edit that the click began there is cancelled
        ' and the keys go back to the grid. A click that enters the new row has its add pending.
        If e.RowIndex = gr1.NewRowIndex AndAlso BS1.AllowNew Then gr1.CancelEdit() : gr1.Focus() : gr1_RowEnter(sender, e)
        With PJ_DS1
            ' Column 5 opens the More dialog for the clicked task's key. Column 3 cycles the type
            ' in SerialClickMode.
            Select Case e.ColumnIndex
                Case 5
                    Dim moreForm As New More(gr1.CurrentRow.Cells(0).Value)
                    moreForm.ShowDialog()
                Case 3
                    If SerialClickMode Then
                        SerialClick = True
                        ' The old keys are captured on the first click of a series only, so the
                        ' write when the mouse leaves uses the values from before the series
                        ' began.
                        If SerialClickCount = 0 Then SetCurrentProgProjTypeForStatistic(.PJ_Error.Rows.IndexOf(CType(gr1.Rows(e.RowIndex).DataBoundItem, DataRowView).Row))
                        SerialClickCount += 1
                        For i As Integer = 0 To .PJ_Error.Count - 1
                            If .PJ_Error.Item(i).RowState = DataRowState.Deleted Then Continue For
                            If .PJ_Error.Item(i).i = gr1.Rows(e.RowIndex).Cells(0).Value Then
                                ' Types are chosen by position, not from the task's current type.
                                ' With 4 types, clicks 1, 2, 3, 4 and 5 give type rows 1, 2, 3, 0
                                ' and 1. These changes stay in the data set until the mouse leaves
                                ' the cell.
                                .PJ_Error.Item(i).ToErrorType = .PJ_ErrorType.Item(SerialClickCount Mod .PJ_ErrorType.Rows.Count).i
                                .PJ_Error.Item(i).ErrorIcon = .PJ_ErrorType.Item(SerialClickCount Mod .PJ_ErrorType.Rows.Count).ErrorIcon
                            End If
                        Next

                    End If
            End Select
        End With
    End Sub
    ''' <summary>
    ''' True between the first serial click on a type cell and the mouse leaving that cell.
    ''' </summary>
    Dim SerialClick As Boolean = False
    Private Sub gr1_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gr1.CellMouseLeave
        ' Leaving the type column after serial clicks sends one server update with the keys saved
        ' at the first click, then resets the series.
        If SerialClick And SerialClickMode And e.ColumnIndex = 3 Then
            SerialClick = False
            SerialClickCount = 0
            WriteToSQL.SQL_UpdateIcon(gr1.Rows(e.RowIndex).Cells(0).Value, PJ_DS1.PJ_Error.Rows.IndexOf(CType(gr1.Rows(e.RowIndex).DataBoundItem, DataRowView).Row), OldProg, OldProj, Oldtype)
        End If

    End Sub

    Private Sub ДобавитьНовуюИконкуToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ДобавитьНовуюИконкуToolStripMenuItem.Click
        If DebugTraceMode Then DebugTrace.Add("ДобавитьНовуюИконку.")
        Dim newIconForm As Form
        If gr1.CurrentRow Is Nothing Then
            ' With no current row, the new icon form receives 0 in place of a task key.
            newIconForm = New frNew(0)
        Else
            newIconForm = New frNew(gr1.CurrentRow.Cells(0).Value)
        End If
        newIconForm.ShowDialog()

        ' Icon31 is told of the new icon after the dialog closes.
        Icon31.AddNewIcon()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        If DebugTraceMode Then DebugTrace.Add("NotifyIcon1_MouseDoubleClick.")
        Me.Visible = True
    End Sub


    Private Sub НайтиToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles НайтиToolStripMenuItem.Click
        If DebugTraceMode Then DebugTrace.Add("Найти.")
        Dim findForm As New frFind
        findForm.ShowDialog()
    End Sub


    Private Sub ЖурналToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ЖурналToolStripMenuItem.Click
        If DebugTraceMode Then DebugTrace.Add("Журнал.")
        ' The log form receives the current task key, or 0 when no row is current.
        Dim logForm As New frLog(If(gr1.CurrentRow Is Nothing, 0, gr1.CurrentRow.Cells(0).Value))
        logForm.ShowDialog()
    End Sub


    Private Sub НапомнитьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles НапомнитьToolStripMenuItem.Click
        If DebugTraceMode Then DebugTrace.Add("Напомнить.")
        Dim path As String = System.AppDomain.CurrentDomain.BaseDirectory
        ' The quoted full path of Reminder.exe is placed on the clipboard so it can be pasted into
        ' the scheduler wizard. The folder is then opened.
        Clipboard.SetText("""" & path & "Reminder.exe" & """")
        ' Mono opens no folder with a system handler: it throws, and the user has the path.
        Try : Process.Start(path) : Catch ex As System.ComponentModel.Win32Exception : End Try
        Wizards.ScheduleWizard()
        ' The message names the current task's key as the parameter to give Reminder.exe.
        MsgBox("Вы выбрали напоминание по задаче <" & gr1.CurrentRow.Cells(0).Value & ">." & vbCrLf & _
               "Для указания графика напоминания ответьте на вопросы мастера Scheduled Task Wizard." & vbCrLf & vbCrLf & _
                "При нажатии BROWSE в следующем окне мастере, выберите из указанного каталога программу Reminder.exe" & vbCrLf & _
                    "(необходимое имя уже находится в буфере обмена и его можно просто вставить " & _
                    "в следующее окно диалога мастера)" & vbCrLf & vbCrLf & _
                "Программа напоминания <Reminder.exe> принимает единственный параметр - номер задачи." & vbCrLf & _
                "Этот параметр следует вставить как параметр вызова программы Reminder.exe" & vbCrLf & _
                "Для этого в последнем окне мастера поставьте галочку ""Open Advanced Properties"" и нажмите ""Finish""" & vbCrLf & _
                "после чего вставьте параметр " & gr1.CurrentRow.Cells(0).Value & " в поле Run: первой вкладки." & vbCrLf & vbCrLf & _
                "В дальнейшем контролируйте свои напоминания из узла <Control Panel> эксплорера", MsgBoxStyle.Information)

    End Sub

    Private Sub ReconnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReconnectToolStripMenuItem.Click
        If DebugTraceMode Then DebugTrace.Add("Reconnect.")
        Dim reconnectForm As New frReconnect
        reconnectForm.ShowDialog()
        ' A reload that does not connect closes this window inside the dialog's modal loop: Mono
        ' then sends its quit to the closed window, and the program would run on without one. It
        ' ends here, as the close of its main window means.
        If IsDisposed Then End
    End Sub

    Private Sub НастройкаToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles НастройкаToolStripMenuItem.Click
        If DebugTraceMode Then DebugTrace.Add("Настройка.")
        Dim modeForm As New frMode
        modeForm.ShowDialog()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If DebugTraceMode Then DebugTrace.Add("Журнал Сеанса.")
        Dim sessionLog As New frDebugSaveChanges
        sessionLog.Show()
    End Sub

    Private Sub ЗавершениеРаботыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ЗавершениеРаботыToolStripMenuItem.Click
        If DebugTraceMode Then DebugTrace.Add("ЗавершениеРаботы.")
        Me.Close()
    End Sub
    ''' <summary>
    ''' A new PrintDocument is assigned for each print job. Because the field is WithEvents,
    ''' assigning it attaches the BeginPrint and PrintPage handlers to the new document.
    ''' </summary>
    Private WithEvents MyPrintDoc As System.Drawing.Printing.PrintDocument
    Private MyPrintFnt As Font
    Private Sub ПечатьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПечатьToolStripMenuItem.Click
        ' Cancelling either the font dialog or the print dialog stops the print.
        If FontDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        MyPrintFnt = FontDialog1.Font : MyPrintDoc = New Printing.PrintDocument
        PrintDialog1.Document = MyPrintDoc
        If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        MyPrintDoc.Print()
    End Sub


    ''' <summary>
    ''' Grid index of the first row on the next page. BeginPrint sets it back to 0 for each job.
    ''' </summary>
    Private Shared CurPrintRow As Integer
    Dim LockThread As New Object
    Private Sub MyPrintDoc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyPrintDoc.BeginPrint
        SyncLock LockThread
            CurPrintRow = 0
        End SyncLock
    End Sub

    Private Sub MyPrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDoc.PrintPage
        If e.Cancel Then Exit Sub
        Dim LineHeight As Single = MyPrintFnt.GetHeight(e.Graphics)
        ' The page height is divided by the font's line height, and the result is rounded to an
        ' Integer.
        Dim PrintAbleLinesCount As Integer = e.MarginBounds.Height / LineHeight

        ' Each line draws the three icon columns at 0, 25 and 50 pixels, then "key.text" at 75
        ' pixels, each 3 pixels below the line's top. The loop stops at the grid's last row.
        For c As Integer = 0 To PrintAbleLinesCount
            e.Graphics.DrawImage(CType(gr1.Rows(c + CurPrintRow).Cells(1).FormattedValue, Image), e.MarginBounds.Left, e.MarginBounds.Top + c * MyPrintFnt.GetHeight(e.Graphics) + 3)
            e.Graphics.DrawImage(CType(gr1.Rows(c + CurPrintRow).Cells(2).FormattedValue, Image), e.MarginBounds.Left + 25, e.MarginBounds.Top + c * MyPrintFnt.GetHeight(e.Graphics) + 3)
            e.Graphics.DrawImage(CType(gr1.Rows(c + CurPrintRow).Cells(3).FormattedValue, Image), e.MarginBounds.Left + 50, e.MarginBounds.Top + c * MyPrintFnt.GetHeight(e.Graphics) + 3)
            e.Graphics.DrawString(gr1.Rows(c + CurPrintRow).Cells(0).Value & "." & gr1.Rows(c + CurPrintRow).Cells(4).Value, MyPrintFnt, Brushes.Black, e.MarginBounds.Left + 75, e.MarginBounds.Top + c * MyPrintFnt.GetHeight(e.Graphics) + 3)
            If c + CurPrintRow >= gr1.Rows.Count - 1 Then Exit For
        Next
        SyncLock LockThread
            ' For example, with 120 grid rows and a count of 50, page 1 prints rows 0 to 50 and
            ' page 2 prints rows 51 to 101. Page 3 prints rows 102 to 119, after which CurPrintRow
            ' becomes 153 and no page follows.
            CurPrintRow += PrintAbleLinesCount + 1
            If CurPrintRow < gr1.Rows.Count Then
                e.HasMorePages = True
            End If
        End SyncLock

    End Sub

    Private Sub MyPrintDoc_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyPrintDoc.EndPrint

    End Sub

    Private Sub frMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' A minimized window keeps its layout. Otherwise the form is held to at least 750 by 300.
        If WindowState = FormWindowState.Minimized Then Exit Sub
        If Me.Width < 750 Then Me.Width = 750
        If Me.Height < 300 Then Me.Height = 300

        ' The grid takes the height left above the navigator. Icon31 and chTray sit on the
        ' navigator's row, with chTray kept 70 pixels from the right edge.
        gr1.Height = Me.Height - BN1.Height - 30
        chTray.Left = Me.Width - 70
        Icon31.Top = BN1.Top + 3
        chTray.Top = Icon31.Top
        ToolStripLabel1.Width = Me.Width - 450
        Icon31.Left = 10
    End Sub
    Private Sub gr1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles gr1.Resize
        ' The key, icon and comment columns have fixed widths, and the text column takes the rest
        ' less 60. For example, a grid 800 wide gives 800-37-25-25-25-20-60 = 608.
        gr1.Columns(0).Width = 37
        gr1.Columns(1).Width = 25
        gr1.Columns(2).Width = 25
        gr1.Columns(3).Width = 25
        gr1.Columns(5).Width = 20

        gr1.Columns(4).Width = gr1.Width - gr1.Columns(0).Width - gr1.Columns(1).Width - gr1.Columns(2).Width - _
            gr1.Columns(3).Width - gr1.Columns(5).Width - 60

    End Sub
    ''' <summary>
    ''' Tables of task keys. A grid row whose key appears in either table has its number painted
    ''' red.
    ''' </summary>
    Public FindNameKey As New DS_Definition.PJ_DS.FindDataTable
    Public FindComKey As New DS_Definition.PJ_DS.FindDataTable
    Private RowNumberFont As New Font(FontFamily.GenericMonospace, 10)
    ''' <summary>
    ''' Paints the row's index at x 10: red when the key is found in FindNameKey or then in
    ''' FindComKey, dark grey otherwise.
    ''' </summary>
    Private Sub gr1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles gr1.RowPostPaint
        For i As Integer = 0 To FindNameKey.Rows.Count - 1
            If gr1.Rows(e.RowIndex).Cells(0).Value = FindNameKey.Rows(i)(0) Then e.Graphics.DrawString(e.RowIndex.ToString, RowNumberFont, Brushes.Red, 10, e.RowBounds.Y) : Exit Sub
        Next


        For i As Integer = 0 To FindComKey.Rows.Count - 1
            If gr1.Rows(e.RowIndex).Cells(0).Value = FindComKey.Rows(i)(0) Then e.Graphics.DrawString(e.RowIndex.ToString, RowNumberFont, Brushes.Red, 10, e.RowBounds.Y) : Exit Sub
        Next

        e.Graphics.DrawString(e.RowIndex.ToString, RowNumberFont, Brushes.DarkGray, 10, e.RowBounds.Y)

    End Sub

    ''' <summary>
    ''' 16x16 header icons painted over the column headers.
    ''' </summary>
    Private ProjHeaderIcon As New Icon(My.Resources.ProjIcon, 16, 16)
    Private ProgHeaderIcon As New Icon(My.Resources.ProgIcon, 16, 16)
    Private ErrHeaderIcon As New Icon(My.Resources.ErrIcon, 16, 16)
    Private Sub gr1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles gr1.Paint
        ' Each icon is drawn at x = the widths of the columns before it + 46, y 3. With the widths
        ' from gr1_Resize, that is x 83 for the project icon, 108 for the programmer icon and 133
        ' for the type icon.
        e.Graphics.DrawIcon(ProjHeaderIcon, gr1.Columns(0).Width + 46, 3)
        e.Graphics.DrawIcon(ProgHeaderIcon, gr1.Columns(0).Width + gr1.Columns(1).Width + 46, 3)
        e.Graphics.DrawIcon(ErrHeaderIcon, gr1.Columns(0).Width + gr1.Columns(1).Width + _
                            gr1.Columns(2).Width + 46, 3)
    End Sub
    ''' <summary>
    ''' These streams hold the comment icons encoded in frMain_Load. New rows copy them with ToArray.
    ''' </summary>
    Public CommentYes As New System.IO.MemoryStream
    Public CommentNo As New System.IO.MemoryStream
    Public Shared Event Idle As EventHandler
    ''' <summary>
    ''' The handler removes itself first, so the Hello form appears once per scheduling in
    ''' frMain_Load.
    ''' </summary>
    Public Shared Sub HelloWordHandler(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler Application.Idle, AddressOf HelloWordHandler
        Dim helloForm As New Hello
        helloForm.Show()
    End Sub
    ''' <summary>
    ''' Starts as True so that handlers raised during InitializeComponent and the first Fill return
    ''' early. It is cleared only at the end of frMain_Load.
    ''' </summary>
    Public FormLoad As Boolean = True
End Class
