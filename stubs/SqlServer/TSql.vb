' Stand-in for SQL Server: splits a T-SQL batch into statements and rewrites the T-SQL that this
' project sends and SQLite reads differently. Everything else is passed on unchanged.
Public Enum TokenKind
    Space
    Comment
    Text
    Name
    Word
    Number
    Variable
    Symbol
End Enum

Public Class Token
    Public Kind As TokenKind
    Public Value As String

    Public Sub New(kind As TokenKind, value As String)
        Me.Kind = kind
        Me.Value = value
    End Sub

    ''' <summary>The word in upper case, or "" for anything that is not a word.</summary>
    Public ReadOnly Property Keyword As String
        Get
            Return If(Kind = TokenKind.Word, Value.ToUpperInvariant(), "")
        End Get
    End Property

    ''' <summary>A name without its brackets or quotes.</summary>
    Public ReadOnly Property Bare As String
        Get
            If Kind = TokenKind.Name Then Return Value.Substring(1, Value.Length - 2).Replace("]]", "]")
            Return Value
        End Get
    End Property

    Public ReadOnly Property Significant As Boolean
        Get
            Return Kind <> TokenKind.Space AndAlso Kind <> TokenKind.Comment
        End Get
    End Property

    Public Function IsSymbol(symbol As String) As Boolean
        Return Kind = TokenKind.Symbol AndAlso Value = symbol
    End Function
End Class

''' <summary>One statement of a batch, rewritten for SQLite.</summary>
Public Class Statement
    Public Tokens As List(Of Token)
    ''' <summary>The T-SQL type of each result column that CONVERT gives, by its alias.</summary>
    Public AliasTypes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(tokens As List(Of Token))
        Me.Tokens = tokens
    End Sub

    Public Function Words() As List(Of Token)
        Return Tokens.Where(Function(t) t.Significant).ToList()
    End Function

    Public ReadOnly Property FirstWord As String
        Get
            Dim first = Tokens.FirstOrDefault(Function(t) t.Significant)
            Return If(first Is Nothing, "", first.Keyword)
        End Get
    End Property

    Public Function Sql() As String
        Return String.Concat(Tokens.Select(Function(t) t.Value))
    End Function
End Class

Public Module TSql
    Private Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "$"c OrElse c = "#"c
    End Function

    Public Function Tokenize(sql As String) As List(Of Token)
        Dim tokens As New List(Of Token)
        Dim i = 0
        While i < sql.Length
            Dim c = sql(i)
            Dim nextChar = If(i + 1 < sql.Length, sql(i + 1), ChrW(0))
            Dim start = i
            Dim kind As TokenKind
            If Char.IsWhiteSpace(c) Then
                While i < sql.Length AndAlso Char.IsWhiteSpace(sql(i)) : i += 1 : End While
                kind = TokenKind.Space
            ElseIf c = "-"c AndAlso nextChar = "-"c Then
                While i < sql.Length AndAlso sql(i) <> vbLf : i += 1 : End While
                kind = TokenKind.Comment
            ElseIf c = "/"c AndAlso nextChar = "*"c Then
                Dim close = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(close < 0, sql.Length, close + 2)
                kind = TokenKind.Comment
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nextChar = "'"c) Then
                ' N'...' is a Unicode literal in T-SQL; SQLite takes it without the N.
                If c <> "'"c Then i += 1 : start = i
                i += 1
                While i < sql.Length
                    If sql(i) = "'"c Then
                        If i + 1 < sql.Length AndAlso sql(i + 1) = "'"c Then i += 2 : Continue While
                        i += 1 : Exit While
                    End If
                    i += 1
                End While
                kind = TokenKind.Text
            ElseIf c = "["c OrElse c = """"c Then
                Dim closing = If(c = "["c, "]"c, """"c)
                i += 1
                While i < sql.Length
                    If sql(i) = closing Then
                        If i + 1 < sql.Length AndAlso sql(i + 1) = closing Then i += 2 : Continue While
                        i += 1 : Exit While
                    End If
                    i += 1
                End While
                kind = TokenKind.Name
            ElseIf c = "@"c Then
                i += 1
                While i < sql.Length AndAlso (sql(i) = "@"c OrElse IsWordChar(sql(i))) : i += 1 : End While
                kind = TokenKind.Variable
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nextChar)) Then
                While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                kind = TokenKind.Number
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                While i < sql.Length AndAlso IsWordChar(sql(i)) : i += 1 : End While
                kind = TokenKind.Word
            Else
                i += 1
                kind = TokenKind.Symbol
            End If
            tokens.Add(New Token(kind, sql.Substring(start, i - start)))
        End While
        Return tokens
    End Function

    ''' <summary>
    ''' Splits a batch where a statement ends: at a semicolon, or where a word at the outer level
    ''' starts another statement (T-SQL needs no separator between them).
    ''' </summary>
    Public Function Split(sql As String) As List(Of Statement)
        Dim statements As New List(Of Statement)
        Dim current As New List(Of Token)
        Dim first = "", previous = ""
        Dim hasValues = False
        Dim depth = 0
        For Each token In Tokenize(sql)
            If token.IsSymbol("(") Then depth += 1
            If token.IsSymbol(")") Then depth -= 1
            Dim ends = depth = 0 AndAlso token.IsSymbol(";")
            If depth = 0 AndAlso token.Kind = TokenKind.Word AndAlso first <> "" Then
                ends = StartsStatement(token.Keyword, first, previous, hasValues)
            End If
            If ends Then
                If first <> "" Then statements.Add(New Statement(current))
                current = New List(Of Token)
                first = "" : previous = "" : hasValues = False
                If token.IsSymbol(";") Then Continue For
            End If
            current.Add(token)
            If token.Significant Then
                If first = "" Then first = token.Keyword
                previous = token.Keyword
                If depth = 0 AndAlso previous = "VALUES" Then hasValues = True
            End If
        Next
        If first <> "" Then statements.Add(New Statement(current))
        Return statements
    End Function

    Private Function StartsStatement(word As String, first As String, previous As String, hasValues As Boolean) As Boolean
        ' A statement ends only where one of these words starts the next, judged from the word
        ' before it, while SQL Server parses the whole batch. A statement that starts with any
        ' other word, such as WITH or MERGE, stays joined to the statement before it.
        Select Case word
            Case "INSERT", "CREATE", "ALTER", "DROP", "USE", "DECLARE", "BEGIN", "COMMIT", "ROLLBACK", "EXEC",
                 "EXECUTE", "IF", "PRINT", "TRUNCATE"
                Return True
            Case "DELETE", "UPDATE"
                Return previous <> "ON"
            Case "SELECT"
                If {"UNION", "ALL", "EXCEPT", "INTERSECT", "AS"}.Contains(previous) Then Return False
                Return first <> "INSERT" OrElse hasValues
            Case "SET"
                Return first <> "UPDATE" AndAlso previous <> "UPDATE" AndAlso previous <> "DELETE"
        End Select
        Return False
    End Function

    Private Function NextSignificant(tokens As List(Of Token), index As Integer) As Integer
        Dim i = index
        While i < tokens.Count AndAlso Not tokens(i).Significant : i += 1 : End While
        Return i
    End Function

    ''' <summary>The index of the parenthesis that closes the one at open.</summary>
    Private Function Closing(tokens As List(Of Token), open As Integer) As Integer
        Dim depth = 0
        For i = open To tokens.Count - 1
            If tokens(i).IsSymbol("(") Then depth += 1
            If tokens(i).IsSymbol(")") Then
                depth -= 1
                If depth = 0 Then Return i
            End If
        Next
        Return tokens.Count - 1
    End Function

    ''' <summary>The alias that follows index as "AS [alias]", or Nothing.</summary>
    Private Function AliasAfter(tokens As List(Of Token), index As Integer) As String
        Dim i = NextSignificant(tokens, index + 1)
        If i >= tokens.Count OrElse tokens(i).Keyword <> "AS" Then Return Nothing
        i = NextSignificant(tokens, i + 1)
        If i >= tokens.Count Then Return Nothing
        Return tokens(i).Bare
    End Function

    ''' <summary>Rewrites the T-SQL forms that SQLite reads differently, in place.</summary>
    Public Sub Rewrite(statement As Statement)
        Dim tokens = statement.Tokens
        ' The dbo schema: [dbo].[x] and dbo.x name x.
        Dim i = 0
        While i < tokens.Count
            ' Only the dbo schema is dropped. Any other schema name stays in front of the dot,
            ' where SQLite reads it as the name of an attached database rather than as a schema,
            ' as SQL Server does.
            If tokens(i).Bare.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso tokens(i).Kind <> TokenKind.Text AndAlso
               i + 1 < tokens.Count AndAlso tokens(i + 1).IsSymbol(".") Then
                tokens.RemoveRange(i, 2)
            Else
                i += 1
            End If
        End While
        i = 0
        While i < tokens.Count
            Dim token = tokens(i)
            Dim open = NextSignificant(tokens, i + 1)
            ' SQLite takes only numbers as type lengths: VarChar(MAX) is kept as the largest length.
            If token.Keyword = "MAX" AndAlso i > 0 AndAlso tokens(i - 1).IsSymbol("(") AndAlso open < tokens.Count AndAlso tokens(open).IsSymbol(")") Then
                token.Value = SqlType.MaxLength.ToString()
            End If
            Dim isCall = open < tokens.Count AndAlso tokens(open).IsSymbol("(")
            If token.Keyword = "SCOPE_IDENTITY" AndAlso isCall Then
                token.Value = "last_insert_rowid"
            ElseIf token.Keyword = "ISNULL" AndAlso isCall Then
                token.Value = "ifnull"
            ElseIf token.Keyword = "CONVERT" AndAlso isCall Then
                RewriteConvert(statement, i, open)
            End If
            i += 1
        End While
        RewriteTop(tokens)
    End Sub

    ''' <summary>CONVERT(type, e[, style]) becomes CAST(e AS affinity), and its alias keeps the type.</summary>
    Private Sub RewriteConvert(statement As Statement, index As Integer, open As Integer)
        Dim tokens = statement.Tokens
        Dim close = Closing(tokens, open)
        Dim commas As New List(Of Integer)
        Dim depth = 0
        For j = open To close
            If tokens(j).IsSymbol("(") Then depth += 1
            If tokens(j).IsSymbol(")") Then depth -= 1
            If depth = 1 AndAlso tokens(j).IsSymbol(",") Then commas.Add(j)
        Next
        If commas.Count = 0 Then Return
        Dim type = String.Concat(tokens.Skip(open + 1).Take(commas(0) - open - 1).Select(Function(t) t.Value)).Trim()
        ' The optional third argument, the style, is dropped, so a CONVERT with a style gives the
        ' same text as one without it, unlike SQL Server, where the style picks the date or number
        ' format.
        Dim exprEnd = If(commas.Count > 1, commas(1), close)
        Dim expr = tokens.Skip(commas(0) + 1).Take(exprEnd - commas(0) - 1).ToList()
        Dim name = AliasAfter(tokens, close)
        If name IsNot Nothing Then statement.AliasTypes(name) = type
        Dim affinity = SqlType.Parse(type).Affinity
        Dim replacement As New List(Of Token)
        ' A type with no SQLite affinity, such as datetime or date, leaves the value as it is,
        ' only in parentheses, so no conversion or check of the value takes place as it would in
        ' SQL Server.
        If affinity Is Nothing Then
            replacement.Add(New Token(TokenKind.Symbol, "("))
            replacement.AddRange(expr)
            replacement.Add(New Token(TokenKind.Symbol, ")"))
        Else
            replacement.Add(New Token(TokenKind.Word, "CAST"))
            replacement.Add(New Token(TokenKind.Symbol, "("))
            replacement.AddRange(expr)
            replacement.Add(New Token(TokenKind.Space, " AS " & affinity))
            replacement.Add(New Token(TokenKind.Symbol, ")"))
        End If
        tokens.RemoveRange(index, close - index + 1)
        tokens.InsertRange(index, replacement)
    End Sub

    ''' <summary>SELECT [DISTINCT] TOP (n) / TOP n becomes a LIMIT n at the end of that SELECT.</summary>
    Private Sub RewriteTop(tokens As List(Of Token))
        Dim pending As New Stack(Of Tuple(Of Integer, String))
        Dim depth = 0
        Dim i = 0
        While i < tokens.Count
            Dim token = tokens(i)
            If token.IsSymbol("(") Then depth += 1
            If token.IsSymbol(")") Then
                If pending.Count > 0 AndAlso pending.Peek().Item1 = depth Then
                    tokens.Insert(i, New Token(TokenKind.Space, " LIMIT " & pending.Pop().Item2))
                    i += 1
                End If
                depth -= 1
            End If
            If token.Keyword = "SELECT" Then
                Dim top = NextSignificant(tokens, i + 1)
                If top < tokens.Count AndAlso tokens(top).Keyword = "DISTINCT" Then top = NextSignificant(tokens, top + 1)
                ' Only the count after TOP is moved into the LIMIT. A PERCENT or WITH TIES after
                ' it stays in the statement as it is, while SQL Server would honour it.
                If top < tokens.Count AndAlso tokens(top).Keyword = "TOP" Then
                    Dim count = NextSignificant(tokens, top + 1)
                    Dim last = count
                    If tokens(count).IsSymbol("(") Then last = Closing(tokens, count)
                    Dim limit = String.Concat(tokens.Skip(count).Take(last - count + 1).Select(Function(t) t.Value))
                    tokens.RemoveRange(top, last - top + 1)
                    pending.Push(Tuple.Create(depth, limit))
                End If
            End If
            i += 1
        End While
        While pending.Count > 0
            tokens.Add(New Token(TokenKind.Space, " LIMIT " & pending.Pop().Item2))
        End While
    End Sub

    ''' <summary>
    ''' Takes IDENTITY (and the NOT NULL before it) off a CREATE TABLE column and returns that column's
    ''' name: a trigger fills it from the row id, so SCOPE_IDENTITY() gives it whatever its integer type.
    ''' </summary>
    Public Function Identity(statement As Statement) As String
        Dim tokens = statement.Tokens
        Dim depth = 0
        Dim columnStart = -1
        For i = 0 To tokens.Count - 1
            If tokens(i).IsSymbol("(") Then
                depth += 1
                If depth = 1 Then columnStart = i + 1
            ElseIf tokens(i).IsSymbol(")") Then
                depth -= 1
            ElseIf depth = 1 AndAlso tokens(i).IsSymbol(",") Then
                columnStart = i + 1
            ElseIf depth = 1 AndAlso tokens(i).Keyword = "IDENTITY" Then
                Dim column = tokens(NextSignificant(tokens, columnStart)).Bare
                tokens(i).Value = ""
                Dim seed = NextSignificant(tokens, i + 1)
                If seed < tokens.Count AndAlso tokens(seed).IsSymbol("(") Then
                    ' The seed and increment are blanked too, so the column takes SQLite's row id,
                    ' unlike SQL Server, which starts the column at the seed and steps by the
                    ' increment.
                    For j = seed To Closing(tokens, seed) : tokens(j).Value = "" : Next
                End If
                For k = columnStart To i - 2
                    Dim following = NextSignificant(tokens, k + 1)
                    If tokens(k).Keyword = "NOT" AndAlso tokens(following).Keyword = "NULL" Then
                        tokens(k).Value = "" : tokens(following).Value = ""
                    End If
                Next
                Return column
            End If
        Next
        Return Nothing
    End Function
End Module
