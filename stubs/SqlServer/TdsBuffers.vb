' Stand-in for SQL Server speaking TDS over PostgreSQL: byte-level readers/writers for TDS packets and tokens.
Imports System.IO
Imports System.Text

''' <summary>Little-endian writer for TDS token streams.</summary>
Public Class TdsOut
    Private ReadOnly ms As New MemoryStream()

    Public ReadOnly Property Length As Integer
        Get
            Return CInt(ms.Length)
        End Get
    End Property

    Public Function ToArray() As Byte()
        Return ms.ToArray()
    End Function

    Public Sub U8(v As Integer)
        ms.WriteByte(CByte(v And &HFF))
    End Sub

    Public Sub U16(v As Integer)
        U8(v) : U8(v >> 8)
    End Sub

    Public Sub U16BE(v As Integer)
        U8(v >> 8) : U8(v)
    End Sub

    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub U32(v As UInteger)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub Bytes(b As Byte())
        ms.Write(b, 0, b.Length)
    End Sub

    ''' <summary>UCS-2 text without a length.</summary>
    Public Sub Ucs2(s As String)
        Bytes(Encoding.Unicode.GetBytes(If(s, "")))
    End Sub

    ''' <summary>B_VARCHAR: 1-byte character count then UCS-2.</summary>
    Public Sub BVarChar(s As String)
        s = If(s, "")
        If s.Length > 255 Then s = s.Substring(0, 255)
        U8(s.Length) : Ucs2(s)
    End Sub

    ''' <summary>US_VARCHAR: 2-byte character count then UCS-2.</summary>
    Public Sub UsVarChar(s As String)
        s = If(s, "")
        If s.Length > 65535 Then s = s.Substring(0, 65535)
        U16(s.Length) : Ucs2(s)
    End Sub

    ''' <summary>Overwrites a 2-byte little-endian value at a position (token lengths).</summary>
    Public Sub PatchU16(pos As Integer, v As Integer)
        Dim keep = ms.Position
        ms.Position = pos
        U16(v)
        ms.Position = keep
    End Sub
End Class

''' <summary>Little-endian reader over one TDS message payload.</summary>
Public Class TdsIn
    Public ReadOnly Data As Byte()
    Public Pos As Integer

    Public Sub New(data As Byte(), Optional start As Integer = 0)
        Me.Data = data
        Pos = start
    End Sub

    Public ReadOnly Property Remaining As Integer
        Get
            Return Data.Length - Pos
        End Get
    End Property

    Private Sub Need(n As Integer)
        If Pos + n > Data.Length Then Throw New InvalidDataException("TDS message is shorter than expected")
    End Sub

    Public Function U8() As Integer
        Need(1)
        Dim v = Data(Pos)
        Pos += 1
        Return v
    End Function

    Public Function U16() As Integer
        Need(2)
        Dim v = Data(Pos) Or (CInt(Data(Pos + 1)) << 8)
        Pos += 2
        Return v
    End Function

    Public Function I16() As Short
        Need(2)
        Dim v = BitConverter.ToInt16(Data, Pos)
        Pos += 2
        Return v
    End Function

    Public Function I32() As Integer
        Need(4)
        Dim v = BitConverter.ToInt32(Data, Pos)
        Pos += 4
        Return v
    End Function

    Public Function U32() As UInteger
        Need(4)
        Dim v = BitConverter.ToUInt32(Data, Pos)
        Pos += 4
        Return v
    End Function

    Public Function I64() As Long
        Need(8)
        Dim v = BitConverter.ToInt64(Data, Pos)
        Pos += 8
        Return v
    End Function

    Public Function Bytes(n As Integer) As Byte()
        Need(n)
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function

    Public Function Ucs2(chars As Integer) As String
        Need(chars * 2)
        Dim s = Encoding.Unicode.GetString(Data, Pos, chars * 2)
        Pos += chars * 2
        Return s
    End Function

    Public Function BVarChar() As String
        Return Ucs2(U8())
    End Function

    Public Function UsVarChar() As String
        Return Ucs2(U16())
    End Function

    ''' <summary>Skips ALL_HEADERS (TDS 7.2+) at the start of batch, RPC and transaction-manager messages.</summary>
    Public Sub SkipAllHeaders()
        If Remaining < 4 Then Return
        Dim total = BitConverter.ToInt32(Data, Pos)
        ' A length of 1024 or more, or one running past the end, leaves the position unchanged as
        ' if no headers had been sent; the TDS format itself sets no 1024 limit.
        If total >= 4 AndAlso total <= Remaining AndAlso total < 1024 Then Pos += total
    End Sub
End Class
