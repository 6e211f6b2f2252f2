' Stand-in for SQL Server: one client connection. It speaks the part of TDS (MS-TDS) that
' System.Data.SqlClient uses: PRELOGIN, LOGIN7, SQL batches, RPC sp_executesql, transaction manager
' requests and attention, and hands each statement to the SQLite file of the current database.
Public Class TdsException
    Inherits Exception
    Public ReadOnly Number As Integer

    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class

Public Class TdsSession
    Private Const ServerName As String = "tellaZo-stand-in"
    ''' <summary>10.50.1600, SQL Server 2008 R2.</summary>
    Private Shared ReadOnly Version As Byte() = {10, 50, 6, &H40}

    Private ReadOnly server As TdsServer
    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private packetSize As Integer = 4096
    Private loginDatabase As String
    Private database As String
    Private sqlite As SqliteConnection
    Private inTransaction As Boolean
    Private transactionId As Long

    Public Sub New(server As TdsServer, client As TcpClient)
        Me.server = server
        Me.client = client
        stream = client.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type, status As Integer
                Dim payload = ReadMessage(type, status)
                If payload Is Nothing Then Exit Do
                If (status And &H18) <> 0 AndAlso sqlite IsNot Nothing Then ResetConnection((status And &H8) <> 0)
                Dim w As New TdsWriter()
                Select Case type
                    Case 18 : PreLogin(w)
                    Case 16 : Login(New TdsReader(payload), w)
                    Case 1
                        Dim r As New TdsReader(payload)
                        SkipAllHeaders(r)
                        Execute(Encoding.Unicode.GetString(payload, r.Position, payload.Length - r.Position), New Dictionary(Of String, Object), w, False)
                    Case 3
                        Try
                            Rpc(New TdsReader(payload), w)
                        Catch ex As TdsException
                            Failure(w, ex.Number, ex.Message)
                        End Try
                    Case 14 : TransactionRequest(New TdsReader(payload), w)
                    ' An attention only gets its acknowledging DONE. Each message is answered in
                    ' full before the next is read, so there is never running work left to cancel.
                    Case 6 : Done(w, &HFD, &H20, 0, 0)
                    Case Else
                        Failure(w, 40000, "The stand-in does not take TDS messages of type " & type & ".")
                End Select
                w.Send(stream, packetSize)
            Loop
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Finally
            If sqlite IsNot Nothing Then
                If inTransaction Then Exec("ROLLBACK")
                sqlite.Dispose()
            End If
            client.Close()
        End Try
    End Sub

    Private Function ReadExactly(count As Integer) As Byte()
        Dim data(count - 1) As Byte
        Dim offset = 0
        While offset < count
            Dim read = stream.Read(data, offset, count - offset)
            If read = 0 Then Return Nothing
            offset += read
        End While
        Return data
    End Function

    ''' <summary>Reads the packets of one message up to the one marked end of message.</summary>
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim payload As New MemoryStream()
        Dim first = True
        Do
            Dim header = ReadExactly(8)
            If header Is Nothing Then Return Nothing
            If first Then type = header(0) : status = header(1) : first = False
            Dim body = ReadExactly(((CInt(header(2)) << 8) Or header(3)) - 8)
            If body Is Nothing Then Return Nothing
            payload.Write(body, 0, body.Length)
            If (header(1) And 1) <> 0 Then Return payload.ToArray()
        Loop
    End Function

    Private Shared Sub SkipAllHeaders(r As TdsReader)
        r.Position = CInt(r.Integer(4))
    End Sub

    ''' <summary>A pooled connection that is used again starts over in its login database.</summary>
    Private Sub ResetConnection(rollback As Boolean)
        ' A reset only rolls back an open transaction, when asked, and returns to the login
        ' database. SQL Server also resets other session state, such as SET options and temporary
        ' tables.
        If rollback AndAlso inTransaction Then Exec("ROLLBACK") : inTransaction = False
        If Not database.Equals(loginDatabase, StringComparison.OrdinalIgnoreCase) Then SwitchTo(loginDatabase)
    End Sub

    Private Sub SwitchTo(name As String)
        sqlite.Dispose()
        sqlite = server.Open(name)
        database = name
    End Sub

    Private Sub PreLogin(w As TdsWriter)
        ' VERSION, ENCRYPTION (2: not supported), INSTOPT, THREADID, MARS, terminator.
        Dim options = {Tuple.Create(0, 6), Tuple.Create(1, 1), Tuple.Create(2, 1), Tuple.Create(3, 0), Tuple.Create(4, 1)}
        Dim offset = options.Length * 5 + 1
        For Each item In options
            w.Byte(item.Item1) : w.Byte(offset >> 8) : w.Byte(offset) : w.Byte(0) : w.Byte(item.Item2)
            offset += item.Item2
        Next
        w.Byte(&HFF)
        w.Bytes(Version) : w.UInt16(0)
        w.Byte(2) : w.Byte(0) : w.Byte(0)
    End Sub

    Private Sub Login(r As TdsReader, w As TdsWriter)
        r.Position = 8
        Dim requested = CInt(r.Integer(4))
        Dim field = Function(offset As Integer) As String
                        r.Position = offset
                        Dim start = r.UInt16(), characters = r.UInt16()
                        r.Position = start
                        Return r.Unicode(characters)
                    End Function
        ' Only the user name and the database are read from LOGIN7. No password is checked, so any
        ' login is accepted as long as its database exists, unlike SQL Server.
        Dim user = field(40)
        Dim name = field(68)
        If name = "" Then name = "master"
        If Not server.Exists(name) Then
            [Error](w, 4060, NoDatabase(name), 11)
            [Error](w, 18456, "Login failed for user '" & user & "'.", 14)
            Done(w, &HFD, 2, 0, 0)
            Return
        End If
        loginDatabase = name
        database = name
        sqlite = server.Open(name)
        EnvChange(w, 1, name, "master")
        w.Byte(&HE3) : w.UInt16(8) : w.Byte(7) : w.Byte(5) : w.Bytes(SqlType.Collation) : w.Byte(0)
        EnvChange(w, 2, "us_english", "")
        If requested >= 512 AndAlso requested <= 32767 Then
            EnvChange(w, 4, requested.ToString(), packetSize.ToString())
            packetSize = requested
        End If
        Const program As String = "Microsoft SQL Server"
        w.Byte(&HAD) : w.UInt16(10 + program.Length * 2) : w.Byte(1)
        w.Bytes({&H73, &HB, 0, 3})
        w.BVarChar(program)
        w.Bytes(Version)
        Done(w, &HFD, 0, 0, 0)
    End Sub

    Private Sub Rpc(r As TdsReader, w As TdsWriter)
        SkipAllHeaders(r)
        Dim nameLength = r.UInt16()
        Dim procedure = If(nameLength = &HFFFF, "#" & r.UInt16(), r.Unicode(nameLength))
        r.UInt16()
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While Not r.AtEnd
            Dim name = r.BVarChar()
            r.Byte()
            values.Add(New KeyValuePair(Of String, Object)(name, ReadParameter(r)))
        End While
        If procedure <> "#10" AndAlso Not procedure.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Failure(w, 2812, "Could not find stored procedure '" & procedure & "'.")
            Return
        End If
        Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ' The second sp_executesql argument, the parameter declarations, is skipped. Each value is
        ' bound with the type it arrived in, and SQL Server's checks against the declared types do
        ' not happen.
        For Each value In values.Skip(2)
            parameters(value.Key) = value.Value
        Next
        Execute(CStr(values(0).Value), parameters, w, True)
    End Sub

    ''' <summary>Reads one RPC parameter's TYPE_INFO and value, as SQLite stores it.</summary>
    Private Shared Function ReadParameter(r As TdsReader) As Object
        Dim type = r.Byte()
        Select Case type
            Case &H26, &H68, &H6D, &H6F
                r.Byte()
                Dim size = r.Byte()
                If size = 0 Then Return DBNull.Value
                If type = &H6D Then Return If(size = 4, CDbl(BitConverter.ToSingle(r.Bytes(4), 0)), BitConverter.ToDouble(r.Bytes(8), 0))
                If type = &H6F AndAlso size = 4 Then Return SqlType.Stored(SqlType.Epoch1900.AddDays(r.Integer(2)).AddMinutes(r.Integer(2)))
                If type = &H6F Then Return SqlType.Stored(SqlType.Epoch1900.AddDays(CInt(r.Integer(4))).AddMilliseconds(Math.Round(r.Integer(4) * 10 / 3.0)))
                Dim value = r.Integer(size)
                ' INTN values are signed, except TinyInt.
                If size > 1 AndAlso size < 8 AndAlso value >= (1L << (8 * size - 1)) Then value -= 1L << (8 * size)
                Return value
            Case &H6A, &H6C
                r.Byte() : r.Byte()
                Dim scale = r.Byte()
                Dim size = r.Byte()
                If size = 0 Then Return DBNull.Value
                Dim negative = r.Byte() = 0
                Dim magnitude = r.Bytes(size - 1)
                Dim parts(2) As Integer
                For i = 0 To Math.Min(11, magnitude.Length - 1)
                    parts(i \ 4) = parts(i \ 4) Or (CInt(magnitude(i)) << (8 * (i Mod 4)))
                Next
                ' Decimals become Double, so digits beyond a Double's precision are lost, while
                ' SQL Server keeps the exact decimal.
                Return CDbl(New Decimal(parts(0), parts(1), parts(2), negative, CByte(scale)))
            Case &H28
                If r.Byte() = 0 Then Return DBNull.Value
                Return SqlType.Stored(New Date(r.Integer(3) * TimeSpan.TicksPerDay))
            Case &HA7, &HAF, &HE7, &HEF
                Dim maximum = r.UInt16()
                r.Bytes(5)
                Dim data As Byte()
                If maximum = &HFFFF Then
                    data = r.Plp()
                Else
                    Dim size = r.UInt16()
                    data = If(size = &HFFFF, Nothing, r.Bytes(size))
                End If
                If data Is Nothing Then Return DBNull.Value
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode, SqlType.Latin1).GetString(data)
            Case &H63
                r.Integer(4) : r.Bytes(5)
                Dim size = r.Integer(4)
                If size = &HFFFFFFFFL Then Return DBNull.Value
                Return Encoding.Unicode.GetString(r.Bytes(CInt(size)))
        End Select
        Throw New TdsException(8016, "The stand-in does not read parameters of TDS type 0x" & type.ToString("X2") & ".")
    End Function

    ''' <summary>SQL Server's error 4060, for a login or use that names a database that does not exist.</summary>
    Private Shared Function NoDatabase(name As String) As String
        Return "Cannot open database """ & name & """ requested by the login. The login failed."
    End Function

    Private Sub TransactionRequest(r As TdsReader, w As TdsWriter)
        SkipAllHeaders(r)
        Dim request = r.UInt16()
        ' Only begin, commit and rollback act. Every other transaction manager request, and the
        ' isolation level sent with a begin, is ignored, and the request still gets a plain DONE.
        Select Case request
            Case 5
                Exec("BEGIN")
                inTransaction = True
                transactionId += 1
                w.Byte(&HE3) : w.UInt16(11) : w.Byte(8) : w.Byte(8) : w.Integer(transactionId, 8) : w.Byte(0)
            Case 7, 8
                Try
                    Exec(If(request = 7, "COMMIT", "ROLLBACK"))
                Catch ex As SqliteException When request = 8
                End Try
                inTransaction = False
                w.Byte(&HE3) : w.UInt16(11) : w.Byte(If(request = 7, 9, 10)) : w.Byte(0) : w.Byte(8) : w.Integer(transactionId, 8)
        End Select
        Done(w, &HFD, 0, 0, 0)
    End Sub

    Private Sub Exec(sql As String)
        Using command = sqlite.CreateCommand()
            command.CommandText = sql
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Runs each statement of a batch; an RPC's statements end in DONEINPROC, the call in DONEPROC.</summary>
    Private Sub Execute(sql As String, parameters As Dictionary(Of String, Object), w As TdsWriter, inProc As Boolean)
        Dim statements = TSql.Split(sql)
        Dim token = If(inProc, &HFF, &HFD)
        Dim failed = False
        For index = 0 To statements.Count - 1
            Dim more = inProc OrElse index < statements.Count - 1
            Try
                Dim command = 0
                Dim count = Run(statements(index), parameters, w, command)
                Done(w, token, If(more, 1, 0) Or If(count >= 0, &H10, 0), command, Math.Max(count, 0))
            Catch ex As Exception When Not TypeOf ex Is IOException
                Dim tds = TryCast(ex, TdsException)
                ' SQLite failures are reported as error 50000 with SQLite's own message. Code that
                ' checks SQL Server's error numbers, such as 2627 for a duplicate key, never sees
                ' them.
                [Error](w, If(tds Is Nothing, 50000, tds.Number), ex.Message, 16)
                Done(w, token, 2 Or If(inProc, 1, 0), 0, 0)
                failed = True
                Exit For
            End Try
        Next
        If statements.Count = 0 AndAlso Not inProc Then Done(w, &HFD, 0, 0, 0)
        If inProc Then
            w.Byte(&H79) : w.Integer(0, 4)
            Done(w, &HFE, If(failed, 2, 0), 0, 0)
        End If
    End Sub

    ''' <summary>Runs one statement; returns its row count, or -1 where it has none.</summary>
    Private Function Run(statement As Statement, parameters As Dictionary(Of String, Object), w As TdsWriter, ByRef command As Integer) As Integer
        Dim words = statement.Words()
        Dim second = If(words.Count > 1, words(1).Keyword, "")
        Dim target = If(words.Count > 2, words(2).Bare, If(words.Count > 1, words(1).Bare, ""))
        Select Case statement.FirstWord
            Case "USE"
                If Not server.Exists(target) Then Throw New TdsException(4060, NoDatabase(target))
                EnvChange(w, 1, target, database)
                SwitchTo(target)
                Return -1
            ' SET statements are accepted and do nothing, so options such as NOCOUNT or
            ' IDENTITY_INSERT have no effect here.
            Case "SET"
                Return -1
            Case "CREATE", "DROP"
                If second = "DATABASE" Then
                    If statement.FirstWord = "CREATE" Then
                        If server.Exists(target) Then Throw New TdsException(1801, "Database '" & target & "' already exists. Choose a different database name.")
                        server.Open(target).Dispose()
                    Else
                        If Not server.Exists(target) Then Throw New TdsException(3701, "Cannot drop the database '" & target & "', because it does not exist or you do not have permission.")
                        server.Drop(target)
                    End If
                    Return -1
                End If
            Case "ALTER"
                ' An ALTER that mentions FOREIGN is skipped entirely, so foreign key constraints
                ' added this way are never created or enforced.
                If words.Any(Function(t) t.Keyword = "FOREIGN") Then Return -1
        End Select
        TSql.Rewrite(statement)
        Dim identityColumn = If(statement.FirstWord = "CREATE" AndAlso second = "TABLE", TSql.Identity(statement), Nothing)
        command = If(statement.FirstWord = "INSERT", &HC3, If(statement.FirstWord = "DELETE", &HC4, If(statement.FirstWord = "UPDATE", &HC5, &HC1)))
        Dim result As Integer
        Using sqliteCommand = sqlite.CreateCommand()
            sqliteCommand.CommandText = statement.Sql()
            For Each name In statement.Tokens.Where(Function(t) t.Kind = TokenKind.Variable).Select(Function(t) t.Value).Distinct(StringComparer.OrdinalIgnoreCase)
                If parameters.ContainsKey(name) Then sqliteCommand.Parameters.Add(New SqliteParameter(name, parameters(name)))
            Next
            Using reader = sqliteCommand.ExecuteReader()
                If reader.FieldCount = 0 Then
                    result = If(command = &HC1, -1, reader.RecordsAffected)
                Else
                    result = WriteResult(statement, reader, w)
                End If
            End Using
        End Using
        If identityColumn IsNot Nothing Then
            Dim table = statement.Words()(2).Bare
            Exec("CREATE TRIGGER [identity_" & table & "] AFTER INSERT ON [" & table & "] FOR EACH ROW WHEN NEW.[" & identityColumn &
                 "] IS NULL BEGIN UPDATE [" & table & "] SET [" & identityColumn & "] = NEW.rowid WHERE rowid = NEW.rowid; END")
        End If
        Return result
    End Function

    ''' <summary>COLMETADATA, then a ROW for each row; returns the row count.</summary>
    Private Function WriteResult(statement As Statement, reader As SqliteDataReader, w As TdsWriter) As Integer
        Dim rows As New List(Of Object())
        While reader.Read()
            Dim row(reader.FieldCount - 1) As Object
            For i = 0 To reader.FieldCount - 1
                row(i) = reader.GetValue(i)
            Next
            rows.Add(row)
        End While
        Dim types(reader.FieldCount - 1) As SqlType
        w.Byte(&H81) : w.UInt16(reader.FieldCount)
        For i = 0 To reader.FieldCount - 1
            Dim column = i
            Dim name = reader.GetName(i)
            Dim declared = SqlType.Parse(reader.GetDataTypeName(i))
            Dim aliased As String = Nothing
            If declared.Known Then
                types(i) = declared
            ElseIf statement.AliasTypes.TryGetValue(name, aliased) Then
                types(i) = SqlType.Parse(aliased)
            Else
                types(i) = SqlType.Infer(rows.Select(Function(row) row(column)))
            End If
            w.Integer(0, 4) : w.UInt16(1)
            types(i).WriteTypeInfo(w)
            w.BVarChar(name)
        Next
        For Each row In rows
            w.Byte(&HD1)
            For i = 0 To row.Length - 1
                types(i).WriteValue(w, row(i))
            Next
        Next
        Return rows.Count
    End Function

    Private Shared Sub EnvChange(w As TdsWriter, type As Integer, newValue As String, oldValue As String)
        w.Byte(&HE3) : w.UInt16(3 + (newValue.Length + oldValue.Length) * 2)
        w.Byte(type) : w.BVarChar(newValue) : w.BVarChar(oldValue)
    End Sub

    Private Shared Sub [Error](w As TdsWriter, number As Integer, message As String, severity As Integer)
        w.Byte(&HAA) : w.UInt16(14 + (message.Length + ServerName.Length) * 2)
        w.Integer(number, 4) : w.Byte(1) : w.Byte(severity)
        w.UsVarChar(message) : w.BVarChar(ServerName) : w.BVarChar("") : w.Integer(1, 4)
    End Sub

    Private Shared Sub Failure(w As TdsWriter, number As Integer, message As String)
        [Error](w, number, message, 16)
        Done(w, &HFD, 2, 0, 0)
    End Sub

    Private Shared Sub Done(w As TdsWriter, token As Integer, status As Integer, command As Integer, count As Long)
        w.Byte(token) : w.UInt16(status) : w.UInt16(command) : w.Integer(count, 8)
    End Sub
End Class
