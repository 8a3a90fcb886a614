' Stand-in for the SQL Server instance MZSERVER (SQL Server cannot be had here): it answers SQL Server
' Browser on UDP 1434 and TDS on its TCP port, on all of this machine's addresses, accepts the
' Windows-authentication login without checking it, and runs the backup, restore and ALTER DATABASE
' statements of the database tool on databases held as files <name>.mdf in a data folder.
' Start: SqlServer.exe <data folder> [TCP port, 1433 if not given, any free one if 0]
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program

    Public Const InstanceName As String = "MZSERVER"

    Function Main(ByVal args As String()) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("Usage: SqlServer.exe <data folder> [port]")
            Return 2
        End If
        Dim port = If(args.Length > 1, Integer.Parse(args(1)), 1433)
        Dim databases As New Databases(args(0))
        Dim listener As New TcpListener(IPAddress.Any, port)
        listener.Start()
        port = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim browser As New UdpClient(New IPEndPoint(IPAddress.Any, 1434))
        Call New Thread(Sub() AnswerBrowser(browser, port)) With {.IsBackground = True}.Start()
        Console.WriteLine(InstanceName & " listening on port " & port)
        Do
            Dim session As New Session(listener.AcceptTcpClient(), databases)
            Call New Thread(AddressOf session.Run) With {.IsBackground = True}.Start()
        Loop
    End Function

    ''' <summary>
    ''' SQL Server Browser: a request 4 followed by this instance's name (any case) is answered with the
    ''' instance's TCP port.
    ''' </summary>
    Private Sub AnswerBrowser(ByVal browser As UdpClient, ByVal port As Integer)
        Do
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim request = browser.Receive(from)
            If request.Length < 2 OrElse request(0) <> 4 OrElse
               Not Encoding.ASCII.GetString(request, 1, request.Length - 1).TrimEnd(ChrW(0)).Equals(InstanceName, StringComparison.OrdinalIgnoreCase) Then Continue Do
            Dim text = Encoding.ASCII.GetBytes("ServerName;" & Environment.MachineName & ";InstanceName;" & InstanceName &
                                               ";IsClustered;No;Version;15.0.2000.5;tcp;" & port & ";;")
            Dim answer As New List(Of Byte) From {5}
            answer.AddRange(BitConverter.GetBytes(CUShort(text.Length)))
            answer.AddRange(text)
            browser.Send(answer.ToArray(), answer.Count, from)
        Loop
    End Sub

End Module
