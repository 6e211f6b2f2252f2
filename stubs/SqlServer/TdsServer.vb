' Stand-in for SQL Server: listens on 127.0.0.1 and serves each client connection with a TdsSession.
' Each database is one SQLite file in the data folder; master always exists.
Public Class TdsServer
    Private ReadOnly listener As TcpListener
    Private ReadOnly folder As String

    Public Sub New(port As Integer, dataFolder As String)
        listener = New TcpListener(IPAddress.Loopback, port)
        folder = Path.GetFullPath(dataFolder)
    End Sub

    Public Sub Start()
        Directory.CreateDirectory(folder)
        Using master = Open("master")
        End Using
        listener.Start()
        Dim accepting As New Thread(AddressOf Accept) With {.IsBackground = True}
        accepting.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Private Sub Accept()
        Try
            Do
                Dim client = listener.AcceptTcpClient()
                client.NoDelay = True
                Dim session As New TdsSession(Me, client)
                Dim serving As New Thread(AddressOf session.Run) With {.IsBackground = True}
                serving.Start()
            Loop
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Function FileOf(database As String) As String
        Return Path.Combine(folder, database.ToLowerInvariant() & ".sqlite")
    End Function

    Public Function Exists(database As String) As Boolean
        Return File.Exists(FileOf(database))
    End Function

    ''' <summary>Opens the database's file, creating it when it is missing.</summary>
    Public Function Open(database As String) As SqliteConnection
        ' Without a journal mode in the string, Open switches the file out of WAL, which fails while another login holds it.
        Dim connection As New SqliteConnection("Data Source=" & FileOf(database) & ";Version=3;Journal Mode=Wal")
        connection.Open()
        Using pragma = connection.CreateCommand()
            pragma.CommandText = "PRAGMA synchronous=OFF; PRAGMA busy_timeout=10000"
            pragma.ExecuteNonQuery()
        End Using
        Return connection
    End Function

    Public Sub Drop(database As String)
        For Each suffix In {"", "-wal", "-shm"}
            File.Delete(FileOf(database) & suffix)
        Next
    End Sub
End Class
