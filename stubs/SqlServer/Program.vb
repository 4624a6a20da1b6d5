' Stand-in for Microsoft SQL Server: entry point. Serves TDS on 127.0.0.1:port over one SQLite file per database.
' dotnet SqlServer.dll --port 14330 --data <folder> [--init DBNAME=script.sql]...
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Sub Main(args As String())
        Dim port = 14330, data = "data", inits As New List(Of String)
        For i = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--data" : data = args(i + 1)
                Case "--init" : inits.Add(args(i + 1))
            End Select
        Next
        IO.Directory.CreateDirectory(data)
        For Each init In inits
            Dim eq = init.IndexOf("="c)
            Dim db = init.Substring(0, eq)
            If Not Databases.Exists(data, db) Then Databases.RunScript(data, db, init.Substring(eq + 1))
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("ready")
        Console.Out.Flush()
        Do
            Dim conn As New TdsConnection(listener.AcceptTcpClient(), data)
            Dim t As New Thread(AddressOf conn.Serve) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub
End Module
