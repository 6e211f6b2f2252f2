' Stand-in for SQL Server: starts the TDS server of this folder on 127.0.0.1.
' Usage: SqlServer.exe [port (1433)] [data folder (./data)]
Module Program
    Sub Main(args As String())
        Dim port = If(args.Length > 0, Integer.Parse(args(0)), 1433)
        Dim folder = If(args.Length > 1, args(1), "data")
        Dim server As New TdsServer(port, folder)
        server.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port & ", databases in " & Path.GetFullPath(folder))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
