' Stand-in for SQL Server: the T-SQL type of a result column (as the column was declared, or as T-SQL
' gives it to an expression), its TDS TYPE_INFO and how its values are written. It knows the types
' that the project's mapping declares.
Public Class SqlType
    Public Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(1252)
    ''' <summary>SQL_Latin1_General_CP1_CI_AS: code page 1252.</summary>
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Public Shared ReadOnly Epoch1900 As New Date(1900, 1, 1)
    Public Const MaxLength As Integer = Integer.MaxValue

    Public Name As String
    Public Length As Integer
    Public Precision As Integer = 18
    Public Scale As Integer
    Public IsMax As Boolean

    ''' <summary>Reads a declared type such as "Int NOT NULL", "Decimal(18,2)" or "VarChar(MAX)".</summary>
    Public Shared Function Parse(declared As String) As SqlType
        Dim type As New SqlType
        Dim text = If(declared, "").Trim()
        Dim open = text.IndexOf("("c)
        Dim words = If(open < 0, text, text.Substring(0, open)).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        type.Name = If(words.Length = 0, "", words(0).ToLowerInvariant())
        If open >= 0 AndAlso words.Length = 1 Then
            Dim args = text.Substring(open + 1, text.IndexOf(")"c, open) - open - 1).Split(","c)
            If args(0).Trim().Equals("max", StringComparison.OrdinalIgnoreCase) OrElse args(0).Trim() = MaxLength.ToString() Then
                type.IsMax = True
            ElseIf type.Name = "decimal" Then
                type.Precision = Integer.Parse(args(0))
                If args.Length > 1 Then type.Scale = Integer.Parse(args(1))
            Else
                type.Length = Integer.Parse(args(0))
            End If
        Else
            type.Length = If(type.Name.StartsWith("var") OrElse type.Name = "nvarchar", 4000, 1)
        End If
        Return type
    End Function

    ''' <summary>Whether this is a T-SQL type (SQLite's own INTEGER, REAL, TEXT, BLOB are not).</summary>
    Public ReadOnly Property Known As Boolean
        Get
            Return {"bigint", "int", "smallint", "tinyint", "bit", "float", "decimal", "datetime", "smalldatetime",
                    "date", "char", "varchar", "nchar", "nvarchar"}.Contains(Name)
        End Get
    End Property

    ''' <summary>The SQLite type a CAST to this type takes, or Nothing where the value stays as it is.</summary>
    Public ReadOnly Property Affinity As String
        Get
            Select Case Name
                Case "bigint", "int", "smallint", "tinyint", "bit" : Return "INTEGER"
                Case "float", "decimal" : Return "REAL"
                Case "char", "varchar", "nchar", "nvarchar" : Return "TEXT"
            End Select
            Return Nothing
        End Get
    End Property

    ''' <summary>The T-SQL type of an expression column, from the values SQLite gave it.</summary>
    Public Shared Function Infer(values As IEnumerable(Of Object)) As SqlType
        Dim present = values.Where(Function(v) Not TypeOf v Is DBNull).ToList()
        If present.Count = 0 Then Return Parse("Int")
        If TypeOf present(0) Is Long Then
            Return Parse(If(present.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), "Int", "BigInt"))
        End If
        Return Parse(If(TypeOf present(0) Is Double, "Float", "NVarChar(MAX)"))
    End Function

    Private ReadOnly Property FixedSize As Integer
        Get
            Select Case Name
                Case "bigint", "float", "datetime" : Return 8
                Case "int", "smalldatetime" : Return 4
                Case "smallint" : Return 2
            End Select
            Return 1
        End Get
    End Property

    Private ReadOnly Property DecimalSize As Integer
        Get
            Return If(Precision <= 9, 5, If(Precision <= 19, 9, If(Precision <= 28, 13, 17)))
        End Get
    End Property

    ''' <summary>Whether values go as PLP: VarChar(MAX), and any other name, which is sent as VarChar(MAX).</summary>
    Private ReadOnly Property IsPlp As Boolean
        Get
            Return IsMax OrElse Affinity <> "TEXT"
        End Get
    End Property

    Private ReadOnly Property IsUnicode As Boolean
        Get
            Return Name = "nchar" OrElse Name = "nvarchar"
        End Get
    End Property

    Public Sub WriteTypeInfo(w As TdsWriter)
        Select Case Name
            Case "bigint", "int", "smallint", "tinyint" : w.Byte(&H26) : w.Byte(FixedSize)
            Case "bit" : w.Byte(&H68) : w.Byte(1)
            Case "float" : w.Byte(&H6D) : w.Byte(8)
            Case "datetime", "smalldatetime" : w.Byte(&H6F) : w.Byte(FixedSize)
            Case "date" : w.Byte(&H28)
            Case "decimal" : w.Byte(&H6A) : w.Byte(DecimalSize) : w.Byte(Precision) : w.Byte(Scale)
            Case Else
                ' Any other name is sent as VarChar(MAX).
                If IsUnicode Then
                    w.Byte(If(Name = "nchar", &HEF, &HE7)) : w.UInt16(If(IsPlp, &HFFFF, Length * 2))
                Else
                    w.Byte(If(Name = "char", &HAF, &HA7)) : w.UInt16(If(IsPlp, &HFFFF, Length))
                End If
                w.Bytes(Collation)
        End Select
    End Sub

    ''' <summary>Writes a value that SQLite gave (or that Mono.Data.Sqlite made of it by the declared type).</summary>
    Public Sub WriteValue(w As TdsWriter, value As Object)
        Dim isNull = TypeOf value Is DBNull
        Select Case Name
            Case "bigint", "int", "smallint", "tinyint", "bit", "float", "datetime", "smalldatetime", "date", "decimal"
                If isNull Then w.Byte(0) : Return
        End Select
        Select Case Name
            Case "bigint", "int", "smallint", "tinyint"
                w.Byte(FixedSize) : w.Integer(Convert.ToInt64(value, CultureInfo.InvariantCulture), FixedSize)
            Case "bit"
                w.Byte(1) : w.Byte(If(Convert.ToBoolean(value, CultureInfo.InvariantCulture), 1, 0))
            Case "float"
                w.Byte(8) : w.Bytes(BitConverter.GetBytes(Convert.ToDouble(value, CultureInfo.InvariantCulture)))
            Case "decimal"
                Dim number = Math.Round(Convert.ToDecimal(value, CultureInfo.InvariantCulture), Scale)
                Dim bits = Decimal.GetBits(Decimal.Truncate(Math.Abs(number) * CDec(Math.Pow(10, Scale))))
                w.Byte(DecimalSize) : w.Byte(If(number < 0, 0, 1))
                For part = 0 To (DecimalSize - 1) \ 4 - 1
                    w.Integer(If(part < 3, bits(part), 0), 4)
                Next
            Case "datetime"
                Dim moment = ToDate(value)
                w.Byte(8) : w.Integer((moment.Date - Epoch1900).Days, 4)
                w.Integer(CLng(Math.Round(moment.TimeOfDay.TotalMilliseconds * 0.3)), 4)
            Case "smalldatetime"
                Dim moment = ToDate(value)
                w.Byte(4) : w.Integer((moment.Date - Epoch1900).Days, 2)
                w.Integer(CLng(Math.Round(moment.TimeOfDay.TotalMinutes)), 2)
            Case "date"
                w.Byte(3) : w.Integer(ToDate(value).Date.Ticks \ TimeSpan.TicksPerDay, 3)
            Case Else
                Dim data As Byte() = Nothing
                If Not isNull Then
                    Dim text = If(TypeOf value Is Date, Stored(CDate(value)), Convert.ToString(value, CultureInfo.InvariantCulture))
                    If Name = "char" OrElse Name = "nchar" Then text = text.PadRight(Length)
                    data = If(IsUnicode, Encoding.Unicode, Latin1).GetBytes(text)
                End If
                If IsPlp Then
                    ' PLP: the total length, the data as one chunk, and a zero-length chunk.
                    If data Is Nothing Then w.Integer(-1, 8) : Return
                    w.Integer(data.Length, 8)
                    If data.Length > 0 Then w.Integer(data.Length, 4) : w.Bytes(data)
                    w.Integer(0, 4)
                Else
                    If data Is Nothing Then w.UInt16(&HFFFF) : Return
                    w.UInt16(data.Length) : w.Bytes(data)
                End If
        End Select
    End Sub

    ''' <summary>Dates are stored as text that sorts in time order.</summary>
    Public Shared Function Stored(moment As Date) As String
        Return moment.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToDate(value As Object) As Date
        If TypeOf value Is Date Then Return CDate(value)
        Return Date.Parse(Convert.ToString(value, CultureInfo.InvariantCulture), CultureInfo.InvariantCulture)
    End Function
End Class
