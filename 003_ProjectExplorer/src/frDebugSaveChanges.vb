' On load, builds a diagnostic snapshot of frMain's PJ_Error table. Each table row becomes one g1
' row with five columns: its "i" value, its table index, its row state, the position of the same
' "i" in frMain.BS1, and the index of the frMain.gr1 row whose first cell holds it. The row
' matching BS1's current item is tinted aqua. Any BS1 row filter is shown in the status bar, since
' it can make BS1 list fewer rows than the table.
Imports DS_Definition
Public Class frDebugSaveChanges
    Private Sub frDebugSaveChanges_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frMain_PJ_DS1 As PJ_DS = frMain.frMain_PJ_DS1

        Me.Text = Me.Text & " (" & Now & ")"


        Dim Current As DataRowView = frMain.BS1.Current

        ' Checking Current first avoids a null reference when BS1 has no current item.
        If Current IsNot Nothing AndAlso Not Current.DataView.RowFilter Is Nothing Then
            Me.ToolStripStatusLabel1.Text = Current.DataView.RowFilter
        End If

        ' One array is reused for every table row, so each column must be overwritten on every
        ' pass.
        Dim row(4) As String
        For i As Integer = 0 To frMain_PJ_DS1.PJ_Error.Rows.Count - 1
            row(1) = i.ToString
            Select Case frMain_PJ_DS1.PJ_Error.Rows(i).RowState
                ' A deleted row's current values cannot be read in ADO.NET, so "i" is not touched.
                ' Its position columns are cleared because the lookups below are skipped for it.
                Case DataRowState.Deleted
                    row(0) = "nothing"
                    row(2) = "Deleted"
                    row(3) = Nothing : row(4) = Nothing

                Case DataRowState.Added
                    row(0) = frMain_PJ_DS1.PJ_Error.Rows(i)("i").ToString
                    row(2) = "Added"

                Case DataRowState.Detached
                    row(0) = frMain_PJ_DS1.PJ_Error.Rows(i)("i").ToString
                    row(2) = "Detached"

                Case DataRowState.Modified
                    row(0) = frMain_PJ_DS1.PJ_Error.Rows(i)("i").ToString
                    row(2) = "Modified "

                Case DataRowState.Unchanged
                    row(0) = frMain_PJ_DS1.PJ_Error.Rows(i)("i").ToString
                    row(2) = "Unchanged"

            End Select

            If frMain_PJ_DS1.PJ_Error.Rows(i).RowState <> DataRowState.Deleted Then
                If Not frMain.BS1 Is Nothing Then


                    ' This is a linear search where the first match wins. The GoTo jumps past the
                    ' reset, so the reset runs only when nothing matched. For example, a table row
                    ' with i=42 found at BS1 item 2 gets "2" in column 3.
                    For k As Integer = 0 To frMain.BS1.Count - 1

                        Dim drv As DataRowView = frMain.BS1.Item(k)


                        If drv("i") = frMain_PJ_DS1.PJ_Error.Rows(i)("i") Then
                            row(3) = k
                            GoTo FoundInBindingSource
                        End If

                    Next
                    row(3) = Nothing
FoundInBindingSource:
                End If
                ' The same search runs against the visible grid, comparing each row's first cell
                ' with "i".
                For k As Integer = 0 To frMain.gr1.Rows.Count - 1

                    Dim r As DataGridViewRow = frMain.gr1.Rows(k)
                    If r.Cells(0).Value = frMain_PJ_DS1.PJ_Error.Rows(i)("i") Then
                        row(4) = k
                        GoTo FoundInGrid
                    End If

                Next
                row(4) = Nothing
FoundInGrid:
            End If
            ' Rows.Add appends at the end, so the highlight below reaches the new row as
            ' Rows.Count - 1.
            Me.g1.Rows.Add(row)
            If frMain_PJ_DS1.PJ_Error.Rows(i).RowState <> DataRowState.Deleted Then


                If Current IsNot Nothing AndAlso Current.Row("i") = frMain_PJ_DS1.PJ_Error.Rows(i)("i") Then
                    With Me.g1
                        .Rows(.Rows.Count - 1).Cells(0).Style.BackColor = Color.Aqua
                        .Rows(.Rows.Count - 1).Cells(1).Style.BackColor = Color.Aqua
                        .Rows(.Rows.Count - 1).Cells(2).Style.BackColor = Color.Aqua
                        .Rows(.Rows.Count - 1).Cells(3).Style.BackColor = Color.Aqua
                        .Rows(.Rows.Count - 1).Cells(4).Style.BackColor = Color.Aqua
                    End With
                End If
            End If

        Next

        frMain_PJ_DS1 = Nothing
    End Sub
End Class
