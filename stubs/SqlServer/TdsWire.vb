' Stand-in for SQL Server: reading and writing the little-endian fields of TDS messages.
Public Class TdsWriter
    Private ReadOnly buffer As New MemoryStream()

    Public Sub [Byte](value As Integer)
        buffer.WriteByte(CByte(value And &HFF))
    End Sub

    Public Sub UInt16(value As Integer)
        [Integer](value, 2)
    End Sub

    ''' <summary>The low size bytes of value, least significant first.</summary>
    Public Sub [Integer](value As Long, size As Integer)
        For i = 0 To size - 1
            buffer.WriteByte(CByte((value >> (8 * i)) And &HFF))
        Next
    End Sub

    Public Sub Bytes(data As Byte())
        buffer.Write(data, 0, data.Length)
    End Sub

    ''' <summary>B_VARCHAR: a length in characters in one byte, then UCS-2.</summary>
    Public Sub BVarChar(text As String)
        [Byte](text.Length) : Bytes(Encoding.Unicode.GetBytes(text))
    End Sub

    ''' <summary>US_VARCHAR: a length in characters in two bytes, then UCS-2.</summary>
    Public Sub UsVarChar(text As String)
        UInt16(text.Length) : Bytes(Encoding.Unicode.GetBytes(text))
    End Sub

    ''' <summary>Sends what was written as one message of type 4 (tabular result), split in packets.</summary>
    Public Sub Send(stream As Stream, packetSize As Integer)
        Dim data = buffer.ToArray()
        Dim room = packetSize - 8
        Dim offset = 0
        Dim packetId = 1
        Do
            Dim size = Math.Min(room, data.Length - offset)
            Dim last = offset + size >= data.Length
            Dim packet(size + 7) As Byte
            packet(0) = 4 : packet(1) = CByte(If(last, 1, 0)) : packet(2) = CByte((size + 8) >> 8) : packet(3) = CByte((size + 8) And &HFF)
            packet(5) = 51 : packet(6) = CByte(packetId And &HFF)
            Array.Copy(data, offset, packet, 8, size)
            stream.Write(packet, 0, packet.Length)
            offset += size
            packetId += 1
            If last Then Exit Do
        Loop
        stream.Flush()
    End Sub
End Class

Public Class TdsReader
    Private ReadOnly data As Byte()
    Public Position As Integer

    Public Sub New(data As Byte())
        Me.data = data
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Position >= data.Length
        End Get
    End Property

    Public Function [Byte]() As Integer
        Position += 1
        Return data(Position - 1)
    End Function

    Public Function UInt16() As Integer
        Return CInt([Integer](2))
    End Function

    ''' <summary>An unsigned little-endian integer of size bytes.</summary>
    Public Function [Integer](size As Integer) As Long
        Dim value As Long = 0
        For i = 0 To size - 1
            value = value Or (CLng(data(Position + i)) << (8 * i))
        Next
        Position += size
        Return value
    End Function

    Public Function Bytes(count As Integer) As Byte()
        Dim part(count - 1) As Byte
        Array.Copy(data, Position, part, 0, count)
        Position += count
        Return part
    End Function

    Public Function Unicode(characters As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(characters * 2))
    End Function

    Public Function BVarChar() As String
        Return Unicode([Byte]())
    End Function

    ''' <summary>A PLP value: a total length, then chunks that each give their length, ending with 0.</summary>
    Public Function Plp() As Byte()
        Dim total = [Integer](8)
        If total = -1 Then Return Nothing
        Dim result As New MemoryStream()
        Do
            Dim chunk = CInt([Integer](4))
            If chunk = 0 Then Exit Do
            result.Write(Bytes(chunk), 0, chunk)
        Loop
        Return result.ToArray()
    End Function
End Class
