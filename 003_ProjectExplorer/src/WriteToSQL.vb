' Writes changes to PJ_Error records through frMain's table adapters, and records creations,
' reassignments and deletions in the PJ_StateLog journal. All four methods work on shared state
' held by frMain: the typed dataset PJ_DS1, the binding source BS1, the grid gr1 and the debug
' trace list. Each database call sits in its own Try block. Most failures open frDebugSaveChanges,
' plus frDebugStackTrace in trace mode, and then show the command, its parameter values and BS1's
' current row, asking whether to ignore; answering No exits the application. The dataset is
' changed only after its database call: a new row takes its key after the insert, and a deleted
' row leaves the dataset only after the database delete succeeds.
Imports DS_Definition

Module WriteToSQL
  ''' <summary>
  ''' Writes the type, project and programmer held in the dataset row at position ErrDT_Index to the
  ''' database record keyed ToError. It then logs the change, with the Old* arguments as the
  ''' previous state and the row's values as the new state. The caller must already have put the new
  ''' values into the row. ErrDT_Index is a position in PJ_Error, not a key.
  ''' </summary>
  Public Sub SQL_UpdateIcon(ByVal ToError As Integer, ByVal ErrDT_Index As Integer, ByVal OldProg As Integer, ByVal OldProj As Integer, ByVal Oldtype As Integer)
    Dim PD As PJ_DS = frMain.PJ_DS1
    ' The trace shows the row's own key i, while the update itself uses only ToError as the key.
    If frMain.DebugTraceMode Then frMain.DebugTrace.Add("SQL_UpdateIcon. DbKey=" & PD.PJ_Error(ErrDT_Index).i)
    Try
      ' Change receives the three new values from the row and ToError last, which matches the
      ' WHERE i = @i of the command quoted in the message below.
      frMain.PJ_ErrorTA1.Change(PD.PJ_Error(ErrDT_Index).ToErrorType, PD.PJ_Error(ErrDT_Index).ToProject, PD.PJ_Error(ErrDT_Index).ToProgrammer, ToError)
    Catch ex As Exception
      ' Show opens the debug forms without blocking, so they stay visible while the user answers
      ' the message box.
      Dim FDSC As New frDebugSaveChanges
      FDSC.Show()
      If frMain.DebugTraceMode Then
        Dim FDST As New frDebugStackTrace
        FDST.Show()
      End If
      ' The message repeats the row's values and adds the key, position and edit flags of BS1's
      ' current record, so a mismatch between the indexed row and the bound record can be seen.
      ' Building it needs BS1 to have a current row.
      Dim ButtonPressed As Integer = Microsoft.VisualBasic.MsgBox("Невозможно обновить запись  номер <" & (ToError.ToString()) & "> в PJ_Error " & vbNewLine & _
                                                     "Ошибка: " & ex.Message & vbNewLine & vbNewLine _
                                                   & "Команда обновления: UPDATE PJ_Error SET ToErrorType = @ToErrorType, ToProject = @ToProject, ToProgrammer = @ToProgrammer WHERE i = @i" & vbNewLine _
                                                   & "индекс @ToErrorType  в базе - " & CStr(PD.PJ_Error(ErrDT_Index).ToErrorType) & vbNewLine _
                                                   & "индекс @ToProject    в базе - " & CStr(PD.PJ_Error(ErrDT_Index).ToProject) & vbNewLine _
                                                   & "индекс @ToProgrammer в базе - " & CStr(PD.PJ_Error(ErrDT_Index).ToProgrammer) & vbNewLine & vbNewLine _
                                                   & "в BS1.Current запись базы номер <" & CType(frMain.BS1.Current, DataRowView)("I") & "> :" & vbNewLine _
                                                   & "BS1.Position = " & frMain.BS1.Position.ToString & _
                                                   ", BS1.RowVersion = " & CType(frMain.BS1.Current, DataRowView).RowVersion.ToString & _
                                                   ", BS1.IsEdit = " & CType(frMain.BS1.Current, DataRowView).IsEdit.ToString & _
                                                   ", BS1.IsNew = " & CType(frMain.BS1.Current, DataRowView).IsNew.ToString & vbNewLine & vbNewLine _
                                                   & "Проигнорировать ?", MsgBoxStyle.YesNo)
      ' Yes ignores the failure and falls through to the journal insert, so a log entry is
      ' attempted even when the update did not happen.
      If ButtonPressed = MsgBoxResult.No Then
        Application.Exit()
      End If
    End Try
    Try
      frMain.PJ_StateLogTA1.Insert(ToError, Now, System.Environment.UserDomainName & "\" & System.Environment.UserName, _
                                   OldProg, OldProj, Oldtype, PD.PJ_Error(ErrDT_Index).ToProgrammer, PD.PJ_Error(ErrDT_Index).ToProject, PD.PJ_Error(ErrDT_Index).ToErrorType)
    Catch ex As Exception
      Dim FDSC As New frDebugSaveChanges
      FDSC.Show()
      If frMain.DebugTraceMode Then
        Dim FDST As New frDebugStackTrace
        FDST.Show()
      End If
      ' The handling is the same as above, but here nothing follows, so Yes simply ends the
      ' method.
      Dim ButtonPressed As Integer = Microsoft.VisualBasic.MsgBox("Невозможно вставить запись в журнал PJ_StateLog " & vbNewLine _
                                                   & "Ошибка: " & ex.Message & vbNewLine & vbNewLine _
                                                   & "Команда вставки: INSERT INTO PJ_StateLog (ToError, StateDate, StateSignature, OldProg, OldProj, OldType, NewProg, NewProj, NewType)" & vbNewLine _
                                                   & "                 VALUES     (@ToError,@StateDate,@StateSignature,@OldProg,@OldProj,@OldType,@NewProg,@NewProj,@NewType)" & vbNewLine _
                                                   & "Значение параметров: " & vbNewLine _
                                                   & "@ToError - " & ToError.ToString & vbNewLine _
                                                   & "@StateDate - " & Now.ToString & vbNewLine _
                                                   & "@StateSignature - " & System.Environment.UserDomainName & "\" & System.Environment.UserName & vbNewLine _
                                                   & "@OldProg - " & OldProg.ToString & vbNewLine _
                                                   & "@OldProj - " & OldProj.ToString & vbNewLine _
                                                   & "@OldType - " & Oldtype.ToString & vbNewLine _
                                                   & "@NewProg - " & PD.PJ_Error(ErrDT_Index).ToProgrammer.ToString & vbNewLine _
                                                   & "@NewProj - " & PD.PJ_Error(ErrDT_Index).ToProject.ToString & vbNewLine _
                                                   & "@NewType - " & PD.PJ_Error(ErrDT_Index).ToErrorType.ToString & vbNewLine & vbNewLine _
                                                   & "в BS1.Current запись базы номер <" & CType(frMain.BS1.Current, DataRowView)("I") & "> :" & vbNewLine _
                                                   & "BS1.Position = " & frMain.BS1.Position.ToString & _
                                                   ", BS1.RowVersion = " & CType(frMain.BS1.Current, DataRowView).RowVersion.ToString & _
                                                   ", BS1.IsEdit = " & CType(frMain.BS1.Current, DataRowView).IsEdit.ToString & _
                                                   ", BS1.IsNew = " & CType(frMain.BS1.Current, DataRowView).IsNew.ToString & vbNewLine & vbNewLine _
                                                   & "Проигнорировать ?", MsgBoxStyle.YesNo)
      If ButtonPressed = MsgBoxResult.No Then
        Application.Exit()
      End If
    End Try

  End Sub

  ''' <summary>
  ''' Deletes the record that BS1 currently points at. It refuses when the dataset row has stored
  ''' correspondence; otherwise it writes a journal entry, deletes the record in the database, and
  ''' only then removes the dataset row.
  ''' </summary>
  Public Sub SQL_DeleteCurrent()
    Dim CurrentView As DataRowView = frMain.BS1.Current
    Dim I As Integer = CurrentView("I")
    If frMain.DebugTraceMode Then frMain.DebugTrace.Add("SQL_DeleteCurrent. DbKey=" & I)
    For i2 As Integer = 0 To frMain.PJ_DS1.PJ_Error.Rows.Count - 1
      ' Rows already marked Deleted are skipped, because reading their fields throws in ADO.NET. A
      ' live row with IsCommentsPresent = 1 stops the method before anything is written. For
      ' example, key 42 with IsCommentsPresent 1 ends here with an information box and no journal
      ' entry.
      If frMain.PJ_DS1.PJ_Error.Rows(i2).RowState <> DataRowState.Deleted AndAlso frMain.PJ_DS1.PJ_Error.Rows(i2)("i") = I AndAlso frMain.PJ_DS1.PJ_Error.Rows(i2)("IsCommentsPresent") = 1 Then
        Microsoft.VisualBasic.MsgBox("По этой записи сохранена переписка. Удалить окончательно ее нельзя.", MsgBoxStyle.Information)
        Exit Sub
      End If
    Next

    Try
      ' A deletion entry carries only the key, time and signature, with all six old and new
      ' columns passed as Nothing. It is written before the delete is attempted, so it remains
      ' even if the delete below is refused or fails.
      frMain.PJ_StateLogTA1.Insert(I, Now, System.Environment.UserDomainName & "\" & System.Environment.UserName,
                                     Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    Catch ex As Exception
      Dim FDSC As New frDebugSaveChanges
      FDSC.Show()
      If frMain.DebugTraceMode Then
        Dim FDST As New frDebugStackTrace
        FDST.Show()
      End If
      Dim ButtonPressed As Integer = Microsoft.VisualBasic.MsgBox("Невозможно вставить запись в журнал PJ_StateLog " & vbNewLine _
                                                   & "Ошибка: " & ex.Message & vbNewLine & vbNewLine _
                                                   & "Команда вставки: INSERT INTO PJ_StateLog (ToError, StateDate, StateSignature, OldProg, OldProj, OldType, NewProg, NewProj, NewType)" & vbNewLine _
                                                   & "                 VALUES     (@ToError,@StateDate,@StateSignature,@OldProg,@OldProj,@OldType,@NewProg,@NewProj,@NewType)" & vbNewLine _
                                                   & "Значение параметров: " & vbNewLine _
                                                   & "@ToError - " & I.ToString & vbNewLine _
                                                   & "@StateDate - " & Now.ToString & vbNewLine _
                                                   & "@StateSignature - " & System.Environment.UserDomainName & "\" & System.Environment.UserName & vbNewLine _
                                                   & "@OldProg,@OldProj,@OldType,@NewProg,@NewProj,@NewType = nothing " & vbNewLine & vbNewLine _
                                                   & "в BS1.Current запись базы номер <" & CType(frMain.BS1.Current, DataRowView)("I") & "> :" & vbNewLine _
                                                   & "BS1.Position = " & frMain.BS1.Position.ToString & _
                                                   ", BS1.RowVersion = " & CType(frMain.BS1.Current, DataRowView).RowVersion.ToString & _
                                                   ", BS1.IsEdit = " & CType(frMain.BS1.Current, DataRowView).IsEdit.ToString & _
                                                   ", BS1.IsNew = " & CType(frMain.BS1.Current, DataRowView).IsNew.ToString & vbNewLine & vbNewLine _
                                                   & "Проигнорировать ?", MsgBoxStyle.YesNo)
      If ButtonPressed = MsgBoxResult.No Then
        Application.Exit()
      End If
    End Try

    Try
      ' The database delete uses only the key. The dataset row is removed afterwards by the loop
      ' below, once the database delete has gone through.
      frMain.PJ_ErrorTA1.DeleteErrRecord(I)
    Catch ex As SqlClient.SqlException
      ' SQL Server error 547 is a constraint conflict. It gets the same information message as the
      ' IsCommentsPresent check above, with no debug forms and no exit prompt.
      If ex.Number = 547 Then
        Microsoft.VisualBasic.MsgBox("По этой записи сохранена переписка. Удалить окончательно ее нельзя.", MsgBoxStyle.Information)
      Else
        ' Only SqlException is caught here. Any other exception type leaves the method without
        ' removing the dataset row.
        Dim FDSC As New frDebugSaveChanges
        FDSC.Show()
        If frMain.DebugTraceMode Then
          Dim FDST As New frDebugStackTrace
          FDST.Show()
        End If
        ' Whichever button is chosen, control reaches the Exit Sub after this block, so the
        ' dataset row is kept.
        Dim ButtonPressed As Integer = Microsoft.VisualBasic.MsgBox("Невозможно удалить запись номер <" & I.ToString & "> из PJ_Error " & vbNewLine _
                                                     & "Ошибка: " & ex.Message & vbNewLine & vbNewLine _
                                                     & "в BS1.Current запись базы номер <" & CType(frMain.BS1.Current, DataRowView)("I") & "> :" & vbNewLine _
                                                     & "BS1.Position = " & frMain.BS1.Position.ToString & _
                                                     ", BS1.RowVersion = " & CType(frMain.BS1.Current, DataRowView).RowVersion.ToString & _
                                                     ", BS1.IsEdit = " & CType(frMain.BS1.Current, DataRowView).IsEdit.ToString & _
                                                     ", BS1.IsNew = " & CType(frMain.BS1.Current, DataRowView).IsNew.ToString & vbNewLine & vbNewLine _
                                                     & "Проигнорировать ?", MsgBoxStyle.YesNo)
        If ButtonPressed = MsgBoxResult.No Then
          Application.Exit()
        End If
      End If
      ' The record is still in the database, so the dataset keeps its row.
      Exit Sub
    End Try
    'удаление записи из датасета
    For i2 As Integer = 0 To frMain.PJ_DS1.PJ_Error.Rows.Count - 1
      ' Only the first live row with the key is deleted. In ADO.NET, Delete removes a row that was
      ' added and never accepted from the table, and marks any other row as Deleted, which is why
      ' every loop here skips Deleted rows. Exit For also stops the loop from running on after a
      ' row has left the collection.
      If frMain.PJ_DS1.PJ_Error.Rows(i2).RowState <> DataRowState.Deleted AndAlso frMain.PJ_DS1.PJ_Error.Rows(i2)("i") = I Then
        frMain.PJ_DS1.PJ_Error.Rows(i2).Delete()
        Exit For
      End If
    Next
  End Sub

  ''' <summary>
  ''' Pushes the editable fields of the dataset row keyed ErrKey to the database record with the
  ''' same key. The row must already hold the edited values. If no live row has that key, the method
  ''' does nothing and shows nothing.
  ''' </summary>
  Public Sub SQL_Update(ByVal ErrKey As Integer)
    Dim PD As PJ_DS = frMain.PJ_DS1
    If frMain.DebugTraceMode Then frMain.DebugTrace.Add("SQL_Update. DbKey=" & ErrKey)
    For i As Integer = 0 To PD.PJ_Error.Rows.Count - 1
      ' PD.PJ_Error(i) and PD.PJ_Error.Rows(i) address the same row, so i serves as both the loop
      ' position and the index into the typed table.
      If PD.PJ_Error.Rows(i).RowState <> DataRowState.Deleted AndAlso PD.PJ_Error(i).i = ErrKey Then
        If frMain.PJ_DS1.PJ_Error(i).RowState = DataRowState.Deleted Then
          MsgBox("Непонятный баг. Попытка обновления удаленной строки. Снимите скриншот <Журнала сеанса> для фиксации бага", MsgBoxStyle.Critical)
          Dim b As frDebugSaveChanges = New frDebugSaveChanges
          b.Show()
          Exit For
        End If

        Try
          ' All six fields are sent on every call, CreateSignature and CreateDate included, so the
          ' database copies of those fields are overwritten with whatever the row holds.
          frMain.PJ_ErrorTA1.UpdateErrRecord(PD.PJ_Error(i).TesterDirectComment, PD.PJ_Error(i).ToErrorType, PD.PJ_Error(i).ToProject, PD.PJ_Error(i).ToProgrammer, _
                                             PD.PJ_Error(i).CreateSignature, PD.PJ_Error(i).CreateDate, ErrKey)
        Catch ex As Exception
          Dim FDSC As frDebugSaveChanges = New frDebugSaveChanges
          FDSC.Show()
          If frMain.DebugTraceMode Then
            Dim FDST As New frDebugStackTrace
            FDST.Show()
          End If
          Dim ButtonPressed As Integer = Microsoft.VisualBasic.MsgBox("Невозможно обновить запись номер <" & PD.PJ_Error(i).i & "> в PJ_Error " & vbNewLine & _
                                                         "Ошибка: " & ex.Message & vbNewLine & vbNewLine _
                                                       & "Команда обновления: UPDATE PJ_Error SET " _
                                                       & " TesterDirectComment = @TesterDirectComment" & _
                                                         ", ToErrorType = @ToErrorType" & _
                                                         ", ToProject = @ToProject" & _
                                                         ", ToProgrammer = @ToProgrammer" & _
                                                         ", CreateSignature = @CreateSignature" & _
                                                         ", CreateDate = @CreateDate" & _
                                                         " WHERE i = @i" & vbNewLine _
                                                       & "@I = " & ErrKey.ToString & vbNewLine _
                                                       & "@TesterDirectComment = " & PD.PJ_Error(i).TesterDirectComment & vbNewLine _
                                                       & "@ToErrorType = " & CStr(PD.PJ_Error(i).ToErrorType) & vbNewLine _
                                                       & "@ToProject = " & CStr(PD.PJ_Error(i).ToProject) & vbNewLine _
                                                       & "@ToProgrammer = " & CStr(PD.PJ_Error(i).ToProgrammer) & vbNewLine _
                                                       & "@CreateSignature = " & PD.PJ_Error(i).CreateSignature & vbNewLine _
                                                       & "@CreateDate = " & CStr(PD.PJ_Error(i).CreateDate) & vbNewLine & vbNewLine _
                                                       & "в BS1.Current запись базы номер <" & CType(frMain.BS1.Current, DataRowView)("I") & "> :" & vbNewLine _
                                                       & "BS1.Position = " & frMain.BS1.Position.ToString _
                                                       & ", BS1.Position = " & frMain.BS1.Position.ToString & _
                                                       ", BS1.RowVersion = " & CType(frMain.BS1.Current, DataRowView).RowVersion.ToString & _
                                                       ", BS1.IsEdit = " & CType(frMain.BS1.Current, DataRowView).IsEdit.ToString & _
                                                       ", BS1.IsNew = " & CType(frMain.BS1.Current, DataRowView).IsNew.ToString & vbNewLine & vbNewLine _
                                                       & "Проигнорировать ?", MsgBoxStyle.YesNo)
          If ButtonPressed = MsgBoxResult.No Then
              Application.Exit()
          End If
        End Try
        ' Leaves after the first matching row, whether the update succeeded or was ignored.
        Exit For
      End If
    Next
  End Sub

  ''' <summary>
  ''' Fills defaults into a new dataset row and inserts it. It then copies the returned key into the
  ''' row and into the placeholder grid row, and finally logs the creation.
  ''' </summary>
  Public Sub SQL_Insert(ByVal NewRow As PJ_DS.PJ_ErrorRow)
    Dim I As Integer
    Dim PD As PJ_DS = frMain.PJ_DS1

    Try
      If NewRow.IsCreateSignatureNull Then
        NewRow.CreateSignature = System.Environment.UserDomainName & "\" & System.Environment.UserName
      End If
      ' A DateTime that was never set is DateTime.MinValue with unspecified kind, whose ToBinary
      ' is 0, so it is replaced by the current local time. Any date that was set is kept.
      If NewRow.CreateDate.ToBinary = 0 Then
        NewRow.CreateDate = Now()
      End If
      ' Type 0 is treated as unset: the row gets type 1 and the icon of PJ_ErrorType's first row.
      ' The icon is taken by position 0, not looked up by key 1, so PJ_ErrorType must have at
      ' least one row.
      If NewRow.ToErrorType = 0 Then
        NewRow.ErrorIcon = PD.PJ_ErrorType(0).ErrorIcon
        NewRow.ToErrorType = 1
      End If

      I = frMain.PJ_ErrorTA1.InsertErrRecord(NewRow.TesterDirectComment, NewRow.ToErrorType, NewRow.ToProject, NewRow.ToProgrammer, _
                                             NewRow.CreateSignature, NewRow.CreateDate)
      If frMain.DebugTraceMode Then frMain.DebugTrace.Add("SQL_Insert. DbKey=" & CStr(I))
    Catch ex As Exception
      Dim FDSC As New frDebugSaveChanges
      FDSC.Show()
      If frMain.DebugTraceMode Then
        Dim FDST As New frDebugStackTrace
        FDST.Show()
      End If

      Dim ButtonPressed As Integer = Microsoft.VisualBasic.MsgBox("Невозможно добавить запись в PJ_Error " & vbNewLine _
                                                   & "Ошибка: " & ex.Message & vbNewLine & vbNewLine _
                                                   & "@TesterDirectComment" & NewRow.TesterDirectComment & vbNewLine _
                                                   & "@ToErrorType" & CStr(NewRow.ToErrorType) & vbNewLine _
                                                   & "@ToProject" & CStr(NewRow.ToProject) & vbNewLine _
                                                   & "@ToProgrammer" & CStr(NewRow.ToProgrammer) & vbNewLine _
                                                   & "@CreateSignature" & NewRow.CreateSignature & vbNewLine _
                                                   & "@CreateDate" & CStr(NewRow.CreateDate) & vbNewLine & vbNewLine _
                                                   & "в BS1.Current запись базы номер <" & CType(frMain.BS1.Current, DataRowView)("I") & "> :" & vbNewLine _
                                                   & "BS1.Position = " & frMain.BS1.Position.ToString & _
                                                   ", BS1.RowVersion = " & CType(frMain.BS1.Current, DataRowView).RowVersion.ToString & _
                                                   ", BS1.IsEdit = " & CType(frMain.BS1.Current, DataRowView).IsEdit.ToString & _
                                                   ", BS1.IsNew = " & CType(frMain.BS1.Current, DataRowView).IsNew.ToString & vbNewLine & vbNewLine _
                                                   & "Проигнорировать ?", MsgBoxStyle.YesNo)
      If ButtonPressed = MsgBoxResult.No Then
        Application.Exit()
      End If
    End Try

    ' After a failed insert this sets the row key to 0, and 0 is also what the grid cell and the
    ' journal entry receive below.
    NewRow.i = I 'DB может вернуть значение в I позже , но так DataSet доступно сразу

    For i2 As Integer = 0 To frMain.gr1.Rows.Count - 1
      ' The grid row whose first cell holds 9999999 is the one still waiting for its database key.
      ' Only the first such row is filled, and its icon column, cell 3, gets the row's type icon.
      If frMain.gr1.Rows(i2).Cells(0).Value = 9999999 Then
        frMain.gr1.Rows(i2).Cells(0).Value = I
        frMain.gr1.Rows(i2).Cells(3).Value = NewRow.ErrorIcon
        Exit For
      End If
    Next

    'запись в журнал PJ_StateLog. если ошибка, то выдать окошко и продолжить.
    Try
      ' The new-state columns come from the current program, project and type keys of
      ' frMain.Icon31, not from NewRow's fields. The old-state columns are Nothing because a new
      ' record has no previous state.
      frMain.PJ_StateLogTA1.Insert(NewRow.i, Now, System.Environment.UserDomainName & "\" & System.Environment.UserName,
                                   Nothing, Nothing, Nothing, frMain.Icon31.CurProgKey, frMain.Icon31.CurProjKey, frMain.Icon31.CurTypeKey)
    Catch ex As Exception
      ' Unlike the other handlers, this one does not open the stack trace form in trace mode.
      Dim FDSC As New frDebugSaveChanges
      FDSC.Show()
      Dim ButtonPressed As Integer = Microsoft.VisualBasic.MsgBox("Невозможно вставить запись номер в журнал PJ_StateLog " & vbNewLine _
                                                   & "Ошибка: " & ex.Message & vbNewLine & vbNewLine _
                                                   & "Команда вставки: INSERT INTO PJ_StateLog (ToError, StateDate, StateSignature, OldProg, OldProj, OldType, NewProg, NewProj, NewType)" & vbNewLine _
                                                   & "                 VALUES     (@ToError,@StateDate,@StateSignature,@OldProg,@OldProj,@OldType,@NewProg,@NewProj,@NewType)" & vbNewLine _
                                                   & "Значение параметров: " & vbNewLine _
                                                   & "@ToError - " & NewRow.i.ToString & vbNewLine _
                                                   & "@StateDate - " & Now.ToString & vbNewLine _
                                                   & "@StateSignature - " & System.Environment.UserDomainName & "\" & System.Environment.UserName & vbNewLine _
                                                   & "@OldProg, @OldProj ,@OldType = nothing " & vbNewLine _
                                                   & "@NewProg - " & frMain.Icon31.CurProgKey.ToString & vbNewLine _
                                                   & "@NewProj - " & frMain.Icon31.CurProjKey.ToString & vbNewLine _
                                                   & "@NewType - " & frMain.Icon31.CurTypeKey.ToString & vbNewLine & vbNewLine _
                                                   & "в BS1.Current запись базы номер <" & CType(frMain.BS1.Current, DataRowView)("I") & "> :" & vbNewLine _
                                                   & "BS1.Position = " & frMain.BS1.Position.ToString & _
                                                   ", BS1.RowVersion = " & CType(frMain.BS1.Current, DataRowView).RowVersion.ToString & _
                                                   ", BS1.IsEdit = " & CType(frMain.BS1.Current, DataRowView).IsEdit.ToString & _
                                                   ", BS1.IsNew = " & CType(frMain.BS1.Current, DataRowView).IsNew.ToString & vbNewLine & vbNewLine _
                                                   & "Проигнорировать ?", MsgBoxStyle.YesNo)
      If ButtonPressed = MsgBoxResult.No Then
        Application.Exit()
      End If
    End Try
  End Sub
End Module
