' Stand-in for Microsoft SQL Server (entry point): listens for TDS clients on 127.0.0.1:1433 and
' serves each connection on its own thread against MariaDB.
' Port: first command-line argument or SQLSERVER_PORT; MariaDB: DALREDEX_MARIADB.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program

    Public MariaDbConnectionString As String =
        "Server=127.0.0.1;Port=3306;User ID=dalredex;Password=dalredex;Database=Dalredex;AllowUserVariables=true"

    Sub Main(ByVal args() As String)
        Dim port As Integer = 1433
        Dim text As String = If(args.Length > 0, args(0), Environment.GetEnvironmentVariable("SQLSERVER_PORT"))
        If Not String.IsNullOrEmpty(text) Then port = Integer.Parse(text)
        Dim env As String = Environment.GetEnvironmentVariable("DALREDEX_MARIADB")
        If Not String.IsNullOrEmpty(env) Then MariaDbConnectionString = env

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
        Dim nextId As Integer = 51
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New TdsSession(client, nextId)
            nextId += 1
            Dim t As New Thread(AddressOf session.Run)
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

End Module
