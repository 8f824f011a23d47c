' SQL Server stand-in: instance FOODGRAIN on 127.0.0.1, found over SSRP (UDP 1434), served over TDS on TCP, kept in SQLite.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module Program
    Public Const Instance As String = "FOODGRAIN"
    Public Const PreferredPort As Integer = 14330

    ' mono SqlServer.exe <schemaFolder> <dataFolder>
    Public Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: mono SqlServer.exe <schemaFolder> <dataFolder>")
            Return 2
        End If
        Dim schemaFolder = Path.GetFullPath(args(0))
        Dim dataFolder = Path.GetFullPath(args(1))
        Directory.CreateDirectory(dataFolder)
        SqliteFunction.RegisterFunction(GetType(TSqlConvertFunction))
        SqliteFunction.RegisterFunction(GetType(TSqlCollation))

        Dim listener As TcpListener
        Try
            listener = New TcpListener(IPAddress.Loopback, PreferredPort)
            listener.ExclusiveAddressUse = True
            listener.Start()
        Catch ex As SocketException
            listener = New TcpListener(IPAddress.Loopback, 0)
            listener.Start()
        End Try
        Dim port = DirectCast(listener.LocalEndpoint, IPEndPoint).Port

        Dim udp As UdpClient
        Try
            udp = New UdpClient(AddressFamily.InterNetwork)
            udp.ExclusiveAddressUse = True
            udp.Client.Bind(New IPEndPoint(IPAddress.Loopback, 1434))
        Catch ex As SocketException
            Console.Error.WriteLine("SqlServer: UDP 127.0.0.1:1434 is taken (is another stand-in running?): " & ex.Message)
            Return 1
        End Try
        Dim browser As New Thread(Sub() AnswerSsrp(udp, port)) With {.IsBackground = True}
        browser.Start()
        Console.WriteLine("SqlServer: instance " & Instance & " on 127.0.0.1 tcp " & port & " (ssrp udp 1434); schemas " & schemaFolder & "; data " & dataFolder)

        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim conn As New TdsConnection(client, dataFolder, schemaFolder)
            Dim worker As New Thread(AddressOf conn.Serve) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function

    ' SSRP: CLNT_UCAST_INST (4) for our instance, CLNT_BCAST_EX (2) and CLNT_UCAST_EX (3) for all, answered with SVR_RESP.
    Private Sub AnswerSsrp(udp As UdpClient, port As Integer)
        ' The version and IsClustered values are fixed here, whereas a real SQL Server Browser
        ' reports each instance's own.
        Dim info = "ServerName;" & Environment.MachineName & ";InstanceName;" & Instance & ";IsClustered;No;Version;10.50.1600.1;tcp;" & port & ";;"
        Dim body = Encoding.ASCII.GetBytes(info)
        Dim resp = New Byte() {5, CByte(body.Length And &HFF), CByte(body.Length >> 8)}.Concat(body).ToArray()
        Do
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim req As Byte()
            Try
                req = udp.Receive(from)
            Catch ex As SocketException
                Continue Do
            End Try
            If req.Length = 0 Then Continue Do
            Dim answer = req(0) = 2 OrElse req(0) = 3
            If req(0) = 4 Then
                Dim name = Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0))
                answer = String.Equals(name, Instance, StringComparison.OrdinalIgnoreCase)
            End If
            If answer Then udp.Send(resp, resp.Length, from)
        Loop
    End Sub
End Module
