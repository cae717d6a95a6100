' Lists up to ten saved SQL Server connection strings, marks the one in use, and switches the main
' form to the selected row. A test connection is opened on load and after each switch to show
' server and database in the caption. A failed test closes this form. A switch first closes the
' main form's table adapter connections, then changes its current string and calls its reconnect
' routine.
Option Explicit On

Imports System.Data.SqlClient

Public Class frReconnect
    
    ''' <summary>
    ''' Shared and set only once, so every later test adds server and database to the design
    ''' caption, not to an already extended one.
    ''' </summary>
    Private Shared DesignTimeCaption As String = "" 'Исходный текст заголовка для добавления соединения

    Private Sub frReconnect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keys run from SQLConnectionString0 to SQLConnectionString9. A key that throws adds no
        ' row.
        For i As Integer = 0 To 9
            Try
                G1.Rows.Add(My.Settings("SQLConnectionString" + i.ToString))
            Catch ex As Exception
            End Try
        Next
        ' Mono's grid does not size its rows to their text (AutoSizeRowsMode), and its 15-px rows
        ' show no text: the rows are sized once here.
        G1.AutoResizeRows()
     
        For i As Integer = 0 To G1.Rows.Count - 1
            If G1.Rows(i).Cells(0).Value = frMain.CurrentConnectionString Then
                G1.Rows(i).Cells(0).Style.BackColor = Color.Aqua
            End If
        Next
        NewConnect()
    End Sub
    Private Function NewConnect() As Boolean
        Try
            Dim con As SqlConnection = New SqlConnection(CStr(frMain.CurrentConnectionString))
            con.Open()
            If DesignTimeCaption = "" Then DesignTimeCaption = Me.Text
            ' With server "srv" and database "pj", a caption "Connect" becomes "Connect (srv-pj)".
            Me.Text = DesignTimeCaption + " (" + con.DataSource + "-" + con.Database + ")"
            con.Close()
            Return True
        Catch ex As SqlException
            MsgBox("Нет коннекта с SQL-сервером.")
            Me.Close()
            Return False
        End Try
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' These stay closed even when the chosen string then fails its test.
        frMain.PJ_CommentTA1.Connection.Close()
        frMain.PJ_ErrorTA1.Connection.Close()
        frMain.PJ_ErrorTypeTA1.Connection.Close()
        frMain.PJ_ProgTA1.Connection.Close()
        frMain.PJ_ProjectTA1.Connection.Close()
        frMain.PJ_StateLogTA1.Connection.Close()
        frMain.FindTableAdapter1.Connection.Close()

        Dim previous As String = frMain.CurrentConnectionString
        frMain.CurrentConnectionString = G1.CurrentRow.Cells(0).Value

        ' A string that does not connect leaves the program on the one it had.
        If Not NewConnect() Then frMain.CurrentConnectionString = previous : Exit Sub

        Dim i As Integer = G1.CurrentRow.Index
        For Each r As DataGridViewRow In G1.Rows
            r.Cells(0).Style.BackColor = G1.DefaultCellStyle.BackColor
        Next
        G1.Rows(i).Cells(0).Style.BackColor = Color.Aqua
        ' The main form reconnects only after the test above succeeded.
        frMain.NewConnect()
        Me.Close()
    End Sub
End Class
