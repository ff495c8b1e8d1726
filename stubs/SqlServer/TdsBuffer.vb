' Stand-in for Microsoft SQL Server: little-endian writer and reader for the TDS byte streams.
Imports System.IO
Imports System.Text

Public Class TdsBuffer

    Public ReadOnly Stream As New MemoryStream()

    Public Sub Byte1(ByVal v As Integer)
        Stream.WriteByte(CByte(v And &HFF))
    End Sub

    Public Sub UShort2(ByVal v As Integer)
        Byte1(v)
        Byte1(v >> 8)
    End Sub

    Public Sub Int4(ByVal v As Integer)
        Stream.Write(BitConverter.GetBytes(v), 0, 4)
    End Sub

    Public Sub Int8(ByVal v As Long)
        Stream.Write(BitConverter.GetBytes(v), 0, 8)
    End Sub

    Public Sub Bytes(ByVal b() As Byte)
        Stream.Write(b, 0, b.Length)
    End Sub

    ' B_VARCHAR: one-byte length in characters, then UTF-16.
    Public Sub BVarChar(ByVal s As String)
        If s Is Nothing Then s = ""
        If s.Length > 255 Then s = s.Substring(0, 255)
        Byte1(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ' US_VARCHAR: two-byte length in characters, then UTF-16.
    Public Sub UsVarChar(ByVal s As String)
        If s Is Nothing Then s = ""
        If s.Length > 32000 Then s = s.Substring(0, 32000)
        UShort2(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public ReadOnly Property Length As Integer
        Get
            Return CInt(Stream.Length)
        End Get
    End Property

    Public Function ToArray() As Byte()
        Return Stream.ToArray()
    End Function

End Class

Public Class TdsReader

    Private ReadOnly data() As Byte
    Public Pos As Integer

    Public Sub New(ByVal payload() As Byte)
        data = payload
    End Sub

    Public ReadOnly Property Remaining As Integer
        Get
            Return data.Length - Pos
        End Get
    End Property

    Public Function PeekByte() As Integer
        Return data(Pos)
    End Function

    Public Function Byte1() As Integer
        Dim v As Integer = data(Pos)
        Pos += 1
        Return v
    End Function

    Public Function UShort2() As Integer
        Dim v As Integer = data(Pos) Or (CInt(data(Pos + 1)) << 8)
        Pos += 2
        Return v
    End Function

    Public Function Int4() As Integer
        Dim v As Integer = BitConverter.ToInt32(data, Pos)
        Pos += 4
        Return v
    End Function

    Public Function Int8() As Long
        Dim v As Long = BitConverter.ToInt64(data, Pos)
        Pos += 8
        Return v
    End Function

    Public Function Bytes(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function

    Public Function Unicode(ByVal chars As Integer) As String
        Dim s As String = Encoding.Unicode.GetString(data, Pos, chars * 2)
        Pos += chars * 2
        Return s
    End Function

    ' Skips ALL_HEADERS (sent by TDS 7.2 and later clients before a batch or an RPC).
    Public Sub SkipAllHeaders()
        ' The header contents, such as the transaction descriptor, are dropped unread, so unlike
        ' SQL Server the stub never ties a request to a client transaction. A total that is under
        ' 4 or longer than what remains is ignored and reading starts at the same position.
        If Remaining >= 4 Then
            Dim total As Integer = BitConverter.ToInt32(data, Pos)
            If total >= 4 AndAlso total <= Remaining Then Pos += total
        End If
    End Sub

    ' Partially length-prefixed (PLP) value: total length, chunks, zero terminator.
    Public Function Plp() As Byte()
        Dim total As Long = Int8()
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim chunk As Integer = Int4()
            If chunk = 0 Then Exit Do
            ms.Write(data, Pos, chunk)
            Pos += chunk
        Loop
        Return ms.ToArray()
    End Function

End Class
