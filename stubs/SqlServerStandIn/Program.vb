' Stand-in for Microsoft SQL Server, for this machine only: a small TDS server on loopback that
' keeps each database in one SQLite file of its data folder. It serves the programs of this
' project through System.Data.SqlClient; see the README.
' Usage: SqlServerStandIn [--port 1433] [--data sqldata] [--login sa] [--password StandIn1]
Imports System.Net
Imports System.Net.Sockets

Module Program

    Public Port As Integer = 1433
    Public DataFolder As String = "sqldata"
    Public Login As String = "sa"
    Public Password As String = "StandIn1"

    Sub Main(args As String())
        For i As Integer = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--port" : Port = CInt(args(i + 1))
                Case "--data" : DataFolder = args(i + 1)
                Case "--login" : Login = args(i + 1)
                Case "--password" : Password = args(i + 1)
            End Select
        Next
        DataFolder = IO.Path.GetFullPath(DataFolder)
        Databases.Init(DataFolder)
        Dim listeners As New List(Of TcpListener)
        For Each address In {IPAddress.Loopback, IPAddress.IPv6Loopback}
            Try
                Dim listener As New TcpListener(address, Port)
                listener.Start()
                listeners.Add(listener)
            Catch ex As SocketException
                If address Is IPAddress.Loopback Then Throw
            End Try
        Next
        Console.WriteLine("SQL Server stand-in listening on loopback port " & Port & ", data in " & DataFolder)
        For Each listener In listeners.Skip(1)
            Dim other = listener
            Dim t As New Threading.Thread(Sub() AcceptLoop(other)) With {.IsBackground = True}
            t.Start()
        Next
        AcceptLoop(listeners(0))
    End Sub

    Private Sub AcceptLoop(listener As TcpListener)
        Do
            Dim session As New Session(listener.AcceptTcpClient())
            Dim t As New Threading.Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

End Module
