' Stand-in for SQL Server: the T-SQL type of a result column (as the column was declared, or as T-SQL
' gives it to an expression), its TDS TYPE_INFO and how its values are written.
Public Class SqlType
    Public Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(1252)
    ''' <summary>SQL_Latin1_General_CP1_CI_AS: code page 1252.</summary>
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly Epoch1900 As New Date(1900, 1, 1)

    Public Const MaxLength As Integer = Integer.MaxValue

    Public Name As String
    Public Length As Integer
    Public Precision As Integer = 18
    Public Scale As Integer
    Public IsMax As Boolean

    ''' <summary>Reads a declared type such as "Int NOT NULL", "Decimal(18,2)" or "NVarChar(MAX)".</summary>
    Public Shared Function Parse(declared As String) As SqlType
        Dim type As New SqlType
        Dim text = If(declared, "").Trim()
        Dim open = text.IndexOf("("c)
        Dim words = If(open < 0, text, text.Substring(0, open)).Split({" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries)
        type.Name = If(words.Length = 0, "", words(0).ToLowerInvariant())
        If open >= 0 AndAlso words.Length = 1 Then
            Dim args = text.Substring(open + 1, text.IndexOf(")"c, open) - open - 1).Split(","c)
            If args(0).Trim().Equals("max", StringComparison.OrdinalIgnoreCase) OrElse args(0).Trim() = MaxLength.ToString() Then
                type.IsMax = True
            ElseIf type.Name = "decimal" OrElse type.Name = "numeric" Then
                type.Precision = Integer.Parse(args(0))
                If args.Length > 1 Then type.Scale = Integer.Parse(args(1))
            Else
                type.Length = Integer.Parse(args(0))
                type.Scale = type.Length
            End If
        ElseIf {"datetime2", "time", "datetimeoffset"}.Contains(type.Name) Then
            type.Scale = 7
        End If
        If type.Length = 0 AndAlso {"char", "nchar", "binary", "varchar", "nvarchar", "varbinary"}.Contains(type.Name) Then
            type.Length = If(type.Name.StartsWith("var") OrElse type.Name = "nvarchar", 4000, 1)
        End If
        If {"text", "ntext", "image", "xml"}.Contains(type.Name) Then type.IsMax = True
        Return type
    End Function

    ''' <summary>Whether T-SQL knows this name (SQLite's own INTEGER, REAL, TEXT, BLOB do not count).</summary>
    Public ReadOnly Property Known As Boolean
        Get
            Return {"bigint", "int", "smallint", "tinyint", "bit", "float", "real", "decimal", "numeric", "money",
                    "smallmoney", "datetime", "smalldatetime", "date", "time", "datetime2", "datetimeoffset", "char",
                    "varchar", "text", "nchar", "nvarchar", "ntext", "xml", "uniqueidentifier", "binary", "varbinary",
                    "image", "timestamp", "rowversion"}.Contains(Name)
        End Get
    End Property

    ''' <summary>The SQLite type a CAST to this type takes, or Nothing where the value stays as it is.</summary>
    Public ReadOnly Property Affinity As String
        Get
            Select Case Name
                Case "bigint", "int", "smallint", "tinyint", "bit" : Return "INTEGER"
                Case "float", "real", "decimal", "numeric", "money", "smallmoney" : Return "REAL"
                Case "char", "varchar", "text", "nchar", "nvarchar", "ntext", "xml", "uniqueidentifier" : Return "TEXT"
            End Select
            Return Nothing
        End Get
    End Property

    ''' <summary>The T-SQL type of an expression column, from its values.</summary>
    Public Shared Function Infer(values As IEnumerable(Of Object)) As SqlType
        Dim present = values.Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull).ToList()
        If present.Count = 0 Then Return Parse("Int")
        Select Case present(0).GetType()
            Case GetType(Long), GetType(Integer), GetType(Short), GetType(Byte)
                Return Parse(If(present.All(Function(v) Convert.ToInt64(v) >= Integer.MinValue AndAlso Convert.ToInt64(v) <= Integer.MaxValue), "Int", "BigInt"))
            Case GetType(Double), GetType(Single) : Return Parse("Float")
            Case GetType(Decimal) : Return Parse("Decimal(38,10)")
            Case GetType(Boolean) : Return Parse("Bit")
            Case GetType(Date) : Return Parse("DateTime")
            Case GetType(Byte()) : Return Parse("VarBinary(MAX)")
        End Select
        Return Parse("NVarChar(MAX)")
    End Function

    Private ReadOnly Property FixedSize As Integer
        Get
            Select Case Name
                Case "bigint", "float", "money", "datetime" : Return 8
                Case "int", "real", "smallmoney", "smalldatetime" : Return 4
                Case "smallint" : Return 2
                Case "uniqueidentifier" : Return 16
            End Select
            Return 1
        End Get
    End Property

    Private ReadOnly Property DecimalSize As Integer
        Get
            Return If(Precision <= 9, 5, If(Precision <= 19, 9, If(Precision <= 28, 13, 17)))
        End Get
    End Property

    Private ReadOnly Property TimeSize As Integer
        Get
            Return If(Scale <= 2, 3, If(Scale <= 4, 4, 5))
        End Get
    End Property

    Private ReadOnly Property IsUnicode As Boolean
        Get
            Return {"nchar", "nvarchar", "ntext", "xml"}.Contains(Name)
        End Get
    End Property

    Private ReadOnly Property IsText As Boolean
        Get
            Return IsUnicode OrElse {"char", "varchar", "text"}.Contains(Name)
        End Get
    End Property

    Public Sub WriteTypeInfo(w As TdsWriter)
        Select Case Name
            Case "bigint", "int", "smallint", "tinyint" : w.Byte(&H26) : w.Byte(FixedSize)
            Case "bit" : w.Byte(&H68) : w.Byte(1)
            Case "float", "real" : w.Byte(&H6D) : w.Byte(FixedSize)
            Case "money", "smallmoney" : w.Byte(&H6E) : w.Byte(FixedSize)
            Case "datetime", "smalldatetime" : w.Byte(&H6F) : w.Byte(FixedSize)
            Case "date" : w.Byte(&H28)
            Case "time" : w.Byte(&H29) : w.Byte(Scale)
            Case "datetime2", "datetimeoffset" : w.Byte(&H2A) : w.Byte(Scale)
            Case "decimal", "numeric" : w.Byte(&H6A) : w.Byte(DecimalSize) : w.Byte(Precision) : w.Byte(Scale)
            Case "uniqueidentifier" : w.Byte(&H24) : w.Byte(16)
            Case "binary", "timestamp", "rowversion"
                w.Byte(&HAD) : w.UInt16(If(Length = 0, 8, Length))
            Case "varbinary", "image"
                w.Byte(&HA5) : w.UInt16(If(IsMax, &HFFFF, Length))
            Case Else
                If IsUnicode Then
                    w.Byte(If(Name = "nchar", &HEF, &HE7)) : w.UInt16(If(IsMax, &HFFFF, Length * 2))
                Else
                    w.Byte(If(Name = "char", &HAF, &HA7)) : w.UInt16(If(IsMax OrElse Not IsText, &HFFFF, Length))
                End If
                w.Bytes(Collation)
        End Select
    End Sub

    ''' <summary>Writes a value that SQLite gave (Long, Double, String, Byte(), or a type that Mono.Data.Sqlite made of it).</summary>
    Public Sub WriteValue(w As TdsWriter, value As Object)
        Dim isNull = value Is Nothing OrElse TypeOf value Is DBNull
        Select Case Name
            Case "bigint", "int", "smallint", "tinyint", "bit", "float", "real", "money", "smallmoney", "datetime",
                 "smalldatetime", "uniqueidentifier", "date", "time", "datetime2", "datetimeoffset", "decimal", "numeric"
                If isNull Then w.Byte(0) : Return
        End Select
        Select Case Name
            Case "bigint", "int", "smallint", "tinyint"
                w.Byte(FixedSize) : w.Integer(ToInteger(value), FixedSize)
            Case "bit"
                w.Byte(1) : w.Byte(If(ToBoolean(value), 1, 0))
            Case "float"
                w.Byte(8) : w.Bytes(BitConverter.GetBytes(Convert.ToDouble(value, CultureInfo.InvariantCulture)))
            Case "real"
                w.Byte(4) : w.Bytes(BitConverter.GetBytes(Convert.ToSingle(value, CultureInfo.InvariantCulture)))
            Case "money", "smallmoney"
                Dim units = CLng(Math.Round(Convert.ToDecimal(value, CultureInfo.InvariantCulture) * 10000D))
                w.Byte(FixedSize)
                If FixedSize = 8 Then w.Integer(units >> 32, 4) : w.Integer(units And &HFFFFFFFFL, 4) Else w.Integer(units, 4)
            Case "decimal", "numeric"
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
            Case "time"
                w.Byte(TimeSize) : w.Integer(TimeUnits(ToDate(value)), TimeSize)
            Case "datetime2", "datetimeoffset"
                Dim moment = ToDate(value)
                w.Byte(TimeSize + 3) : w.Integer(TimeUnits(moment), TimeSize)
                w.Integer(moment.Date.Ticks \ TimeSpan.TicksPerDay, 3)
            Case "uniqueidentifier"
                w.Byte(16) : w.Bytes(New Guid(value.ToString()).ToByteArray())
            Case Else
                Dim data As Byte() = Nothing
                If Not isNull Then
                    If TypeOf value Is Byte() Then
                        data = DirectCast(value, Byte())
                    Else
                        Dim text = If(TypeOf value Is Date, DirectCast(value, Date).ToString("yyyy-MM-dd HH:mm:ss.fff"), Convert.ToString(value, CultureInfo.InvariantCulture))
                        If Name = "char" OrElse Name = "nchar" Then text = text.PadRight(Length)
                        data = If(IsUnicode, Encoding.Unicode.GetBytes(text), Latin1.GetBytes(text))
                    End If
                End If
                Dim plp = IsMax OrElse (Not IsText AndAlso Not {"binary", "timestamp", "rowversion"}.Contains(Name) AndAlso Name <> "varbinary")
                If plp Then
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

    Private Function TimeUnits(moment As Date) As Long
        Return moment.TimeOfDay.Ticks \ CLng(Math.Pow(10, 7 - Scale))
    End Function

    Private Shared Function ToInteger(value As Object) As Long
        If TypeOf value Is Boolean Then Return If(CBool(value), 1, 0)
        Return Convert.ToInt64(Convert.ToDecimal(value, CultureInfo.InvariantCulture))
    End Function

    Private Shared Function ToBoolean(value As Object) As Boolean
        If TypeOf value Is Boolean Then Return CBool(value)
        If TypeOf value Is String Then
            Dim flag As Boolean
            If Boolean.TryParse(CStr(value), flag) Then Return flag
        End If
        Return Convert.ToDecimal(value, CultureInfo.InvariantCulture) <> 0
    End Function

    Public Shared Function ToDate(value As Object) As Date
        If TypeOf value Is Date Then Return CDate(value)
        Return Date.Parse(Convert.ToString(value, CultureInfo.InvariantCulture), CultureInfo.InvariantCulture)
    End Function
End Class
