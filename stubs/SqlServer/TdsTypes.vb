' Stand-in for SQL Server speaking TDS over PostgreSQL: TDS data types (result columns out, RPC parameters in).
Imports System.Numerics
Imports System.Text

Public Enum ColKind
    Int1
    Int2
    Int4
    Int8
    Bit
    Dec
    Float4
    Float8
    DateTime
    DateOnly
    NVarChar
    VarBinary
    Guid
End Enum

''' <summary>One column of a result set as sent in COLMETADATA.</summary>
Public Class ResultColumn
    Public Name As String
    Public Kind As ColKind
    Public Precision As Integer = 38
    Public Scale As Integer
    Public IsMax As Boolean
End Class

''' <summary>A value received from the client (RPC parameter) with the SQL type it was declared as.</summary>
Public Class ParamValue
    Public Name As String
    Public Value As Object
    Public SqlType As String
End Class

Public Module TdsTypes
    Public ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private ReadOnly Epoch1900 As New Date(1900, 1, 1)

    Public Sub WriteColMetadata(o As TdsOut, cols As List(Of ResultColumn))
        o.U8(&H81)
        o.U16(cols.Count)
        For Each c In cols
            o.U32(0UI)           ' user type
            ' Every column is sent as nullable with user type 0, whatever the source column
            ' allows, whereas SQL Server reports each column's real nullability.
            o.U16(&H1 Or &H8)    ' nullable, updateable-unknown
            Select Case c.Kind
                Case ColKind.Int1 : o.U8(&H26) : o.U8(1)
                Case ColKind.Int2 : o.U8(&H26) : o.U8(2)
                Case ColKind.Int4 : o.U8(&H26) : o.U8(4)
                Case ColKind.Int8 : o.U8(&H26) : o.U8(8)
                Case ColKind.Bit : o.U8(&H68) : o.U8(1)
                Case ColKind.Dec : o.U8(&H6A) : o.U8(17) : o.U8(c.Precision) : o.U8(c.Scale)
                Case ColKind.Float4 : o.U8(&H6D) : o.U8(4)
                Case ColKind.Float8 : o.U8(&H6D) : o.U8(8)
                Case ColKind.DateTime : o.U8(&H6F) : o.U8(8)
                Case ColKind.DateOnly : o.U8(&H28)
                Case ColKind.Guid : o.U8(&H24) : o.U8(16)
                Case ColKind.NVarChar
                    o.U8(&HE7) : o.U16(If(c.IsMax, &HFFFF, 8000)) : o.Bytes(Collation)
                Case ColKind.VarBinary
                    o.U8(&HA5) : o.U16(If(c.IsMax, &HFFFF, 8000))
            End Select
            o.BVarChar(c.Name)
        Next
    End Sub

    Public Sub WriteRow(o As TdsOut, cols As List(Of ResultColumn), values As Object())
        o.U8(&HD1)
        For i = 0 To cols.Count - 1
            WriteValue(o, cols(i), values(i))
        Next
    End Sub

    Private Sub WriteValue(o As TdsOut, c As ResultColumn, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case c.Kind
            Case ColKind.Int1, ColKind.Int2, ColKind.Int4, ColKind.Int8
                If isNull Then o.U8(0) : Return
                Dim n = Convert.ToInt64(v)
                Select Case c.Kind
                    Case ColKind.Int1 : o.U8(1) : o.U8(CInt(n And &HFF))
                    Case ColKind.Int2 : o.U8(2) : o.U16(CInt(n And &HFFFF))
                    Case ColKind.Int4 : o.U8(4) : o.I32(CInt(n))
                    Case Else : o.U8(8) : o.I64(n)
                End Select
            Case ColKind.Bit
                If isNull Then o.U8(0) : Return
                o.U8(1) : o.U8(If(Convert.ToBoolean(v), 1, 0))
            Case ColKind.Dec
                If isNull Then o.U8(0) : Return
                Dim unscaled = Unscale(Convert.ToDecimal(v), c.Scale)
                o.U8(17)
                o.U8(If(unscaled.Sign < 0, 0, 1))
                Dim mag = BigInteger.Abs(unscaled).ToByteArray()
                Dim buf(15) As Byte
                Array.Copy(mag, buf, Math.Min(16, mag.Length))
                o.Bytes(buf)
            Case ColKind.Float4
                If isNull Then o.U8(0) : Return
                o.U8(4) : o.Bytes(BitConverter.GetBytes(Convert.ToSingle(v)))
            Case ColKind.Float8
                If isNull Then o.U8(0) : Return
                o.U8(8) : o.Bytes(BitConverter.GetBytes(Convert.ToDouble(v)))
            Case ColKind.DateTime
                If isNull Then o.U8(0) : Return
                Dim d = ToDate(v)
                Dim days = CInt((d.Date - Epoch1900).TotalDays)
                Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 25920000 Then ticks = 25919999
                o.U8(8) : o.I32(days) : o.U32(CUInt(ticks))
            Case ColKind.DateOnly
                If isNull Then o.U8(0) : Return
                Dim d = ToDate(v)
                Dim days = CInt((d.Date - Date.MinValue).TotalDays)
                o.U8(3) : o.U8(days) : o.U8(days >> 8) : o.U8(days >> 16)
            Case ColKind.Guid
                If isNull Then o.U8(0) : Return
                Dim g = If(TypeOf v Is Guid, DirectCast(v, Guid), Guid.Parse(v.ToString()))
                o.U8(16) : o.Bytes(g.ToByteArray())
            Case ColKind.NVarChar
                Dim b = If(isNull, Nothing, Encoding.Unicode.GetBytes(TextOf(v)))
                WriteVar(o, c.IsMax, b)
            Case ColKind.VarBinary
                WriteVar(o, c.IsMax, If(isNull, Nothing, DirectCast(v, Byte())))
        End Select
    End Sub

    Private Sub WriteVar(o As TdsOut, isMax As Boolean, b As Byte())
        If Not isMax Then
            If b Is Nothing Then o.U16(&HFFFF) : Return
            o.U16(b.Length) : o.Bytes(b)
            Return
        End If
        If b Is Nothing Then o.I64(-1) : Return
        o.I64(b.Length)
        If b.Length > 0 Then o.I32(b.Length) : o.Bytes(b)
        o.I32(0)
    End Sub

    Public Function TextOf(v As Object) As String
        If TypeOf v Is String Then Return DirectCast(v, String)
        If TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(Nothing, Globalization.CultureInfo.InvariantCulture)
        Return v.ToString()
    End Function

    Private Function ToDate(v As Object) As Date
        If TypeOf v Is Date Then Return DirectCast(v, Date)
        If TypeOf v Is DateTimeOffset Then Return DirectCast(v, DateTimeOffset).LocalDateTime
        If TypeOf v Is System.DateOnly Then Return DirectCast(v, System.DateOnly).ToDateTime(TimeOnly.MinValue)
        Return Convert.ToDateTime(v, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Integer holding value * 10^scale, rounded half away from zero.</summary>
    Public Function Unscale(d As Decimal, scale As Integer) As BigInteger
        Dim bits = Decimal.GetBits(d)
        Dim mant = (New BigInteger(CUInt(bits(2))) << 64) + (New BigInteger(CUInt(bits(1))) << 32) + New BigInteger(CUInt(bits(0)))
        Dim k = (bits(3) >> 16) And &HFF
        If (bits(3) And &H80000000) <> 0 Then mant = -mant
        If k < scale Then Return mant * BigInteger.Pow(10, scale - k)
        If k > scale Then
            Dim div = BigInteger.Pow(10, k - scale)
            Dim q = BigInteger.DivRem(mant, div, Nothing)
            Dim r = mant - q * div
            If BigInteger.Abs(r) * 2 >= div Then q += mant.Sign
            Return q
        End If
        Return mant
    End Function

    Public Function ScaleOf(d As Decimal) As Integer
        Return (Decimal.GetBits(d)(3) >> 16) And &HFF
    End Function

    ' ---------------------------------------------------------------- RPC parameters in

    ''' <summary>Reads TYPE_INFO followed by the value of one RPC parameter.</summary>
    Public Function ReadParamValue(r As TdsIn) As ParamValue
        Dim p As New ParamValue
        Dim t = r.U8()
        Select Case t
            Case &H1F : p.SqlType = "null" : Return p
            Case &H30 : p.SqlType = "tinyint" : p.Value = CByte(r.U8())
            Case &H32 : p.SqlType = "bit" : p.Value = r.U8() <> 0
            Case &H34 : p.SqlType = "smallint" : p.Value = r.I16()
            Case &H38 : p.SqlType = "int" : p.Value = r.I32()
            Case &H7F : p.SqlType = "bigint" : p.Value = r.I64()
            Case &H3B : p.SqlType = "real" : p.Value = BitConverter.ToSingle(r.Bytes(4), 0)
            Case &H3E : p.SqlType = "float" : p.Value = BitConverter.ToDouble(r.Bytes(8), 0)
            Case &H3C : p.SqlType = "money" : p.Value = ReadMoney(r, 8)
            Case &H7A : p.SqlType = "money" : p.Value = ReadMoney(r, 4)
            Case &H3D : p.SqlType = "datetime" : p.Value = ReadDateTime(r, 8)
            Case &H3A : p.SqlType = "datetime" : p.Value = ReadDateTime(r, 4)
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                r.U8()
                Dim n = r.U8()
                Select Case t
                    Case &H26
                        p.SqlType = Choose(If(n = 8, 4, If(n = 4, 3, If(n = 2, 2, 1))), "tinyint", "smallint", "int", "bigint").ToString()
                        If n = 1 Then p.Value = CByte(r.U8())
                        If n = 2 Then p.Value = r.I16()
                        If n = 4 Then p.Value = r.I32()
                        If n = 8 Then p.Value = r.I64()
                    Case &H68 : p.SqlType = "bit" : If n > 0 Then p.Value = r.U8() <> 0
                    Case &H6D
                        p.SqlType = "float"
                        ' A four-byte FLTN value is widened to Double and labelled float, where
                        ' SQL Server treats it as real.
                        If n = 4 Then p.Value = CDbl(BitConverter.ToSingle(r.Bytes(4), 0))
                        If n = 8 Then p.Value = BitConverter.ToDouble(r.Bytes(8), 0)
                    Case &H6E : p.SqlType = "money" : If n > 0 Then p.Value = ReadMoney(r, n)
                    Case &H6F : p.SqlType = "datetime" : If n > 0 Then p.Value = ReadDateTime(r, n)
                    Case &H24 : p.SqlType = "uniqueidentifier" : If n > 0 Then p.Value = New Guid(r.Bytes(16))
                End Select
            Case &H6A, &H6C
                r.U8()
                Dim prec = r.U8(), scale = r.U8()
                p.SqlType = "decimal(" & prec & "," & scale & ")"
                Dim n = r.U8()
                If n > 0 Then
                    Dim sign = r.U8()
                    Dim mag = r.Bytes(n - 1)
                    Dim big As New BigInteger(mag.Concat({CByte(0)}).ToArray())
                    If sign = 0 Then big = -big
                    ' Decimal.Parse throws for values beyond the .NET decimal range. Parameters
                    ' with more than about 28 significant digits therefore fail here, though SQL
                    ' Server accepts a precision of up to 38.
                    p.Value = Decimal.Parse(big.ToString(), Globalization.CultureInfo.InvariantCulture) / PowTen(scale)
                End If
            Case &H28
                p.SqlType = "date"
                Dim n = r.U8()
                If n = 3 Then p.Value = Date.MinValue.AddDays(r.U8() Or (r.U8() << 8) Or (r.U8() << 16))
            Case &H29, &H2A, &H2B
                Dim scale = r.U8()
                Dim n = r.U8()
                p.SqlType = If(t = &H29, "time", If(t = &H2A, "datetime2", "datetimeoffset"))
                If n > 0 Then
                    Dim tlen = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                    Dim tb = r.Bytes(tlen)
                    Dim units As Long = 0
                    For i = tlen - 1 To 0 Step -1
                        units = (units << 8) Or tb(i)
                    Next
                    Dim tod = TimeSpan.FromTicks(units * CLng(Math.Pow(10, 7 - scale)))
                    If t = &H29 Then
                        p.Value = tod
                    Else
                        Dim d = Date.MinValue.AddDays(r.U8() Or (r.U8() << 8) Or (r.U8() << 16)) + tod
                        If t = &H2B Then
                            Dim off = r.I16()
                            ' Only the local clock time at the sent offset is kept, and the offset
                            ' itself is dropped, unlike SQL Server's datetimeoffset, which keeps
                            ' the offset.
                            d = New DateTimeOffset(d, TimeSpan.Zero).ToOffset(TimeSpan.FromMinutes(off)).DateTime
                        End If
                        p.Value = d
                    End If
                End If
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim maxLen = r.U16()
                Dim isText = t = &HE7 OrElse t = &HEF OrElse t = &HA7 OrElse t = &HAF
                If isText Then r.Bytes(5)
                Dim b As Byte()
                If maxLen = &HFFFF Then
                    b = ReadPlp(r)
                Else
                    Dim n = r.U16()
                    b = If(n = &HFFFF, Nothing, r.Bytes(n))
                End If
                Select Case t
                    Case &HE7 : p.SqlType = "nvarchar"
                    Case &HEF : p.SqlType = "nchar"
                    Case &HA7 : p.SqlType = "varchar"
                    Case &HAF : p.SqlType = "char"
                    Case Else : p.SqlType = "varbinary"
                End Select
                If b IsNot Nothing Then
                    If t = &HE7 OrElse t = &HEF Then
                        p.Value = Encoding.Unicode.GetString(b)
                    ElseIf isText Then
                        ' Single-byte text is always decoded with one fixed code page, and the
                        ' five collation bytes the client sent are ignored. SQL Server would use
                        ' those bytes to choose the code page.
                        p.Value = Encoding.GetEncoding(1254).GetString(b)
                    Else
                        p.Value = b
                    End If
                End If
            Case &H22, &H23, &H63
                r.I32()
                If t <> &H22 Then r.Bytes(5)
                Dim n = r.I32()
                Dim b = If(n < 0, Nothing, r.Bytes(n))
                p.SqlType = If(t = &H22, "varbinary", "nvarchar")
                If b IsNot Nothing Then
                    If t = &H63 Then
                        p.Value = Encoding.Unicode.GetString(b)
                    ElseIf t = &H23 Then
                        p.Value = Encoding.GetEncoding(1254).GetString(b)
                    Else
                        p.Value = b
                    End If
                End If
            Case Else
                ' Other parameter types that SQL Server accepts, such as sql_variant, xml and
                ' table-valued parameters, end up here and fail the whole call.
                Throw New NotSupportedException("RPC parameter of TDS type 0x" & t.ToString("X2") & " is not supported by the stand-in")
        End Select
        Return p
    End Function

    Private Function PowTen(n As Integer) As Decimal
        Dim d As Decimal = 1D
        For i = 1 To n
            d *= 10D
        Next
        Return d
    End Function

    Private Function ReadPlp(r As TdsIn) As Byte()
        Dim total = r.I64()
        If total = -1 Then Return Nothing
        Dim ms As New IO.MemoryStream()
        Do
            Dim n = r.I32()
            If n = 0 Then Exit Do
            ms.Write(r.Bytes(n), 0, n)
        Loop
        Return ms.ToArray()
    End Function

    Private Function ReadMoney(r As TdsIn, n As Integer) As Decimal
        If n = 4 Then Return CDec(r.I32()) / 10000D
        Dim hi As Long = r.I32()
        Dim lo As Long = r.U32()
        Return CDec((hi << 32) Or lo) / 10000D
    End Function

    Private Function ReadDateTime(r As TdsIn, n As Integer) As Date
        If n = 4 Then
            Dim d = r.U16(), m = r.U16()
            Return Epoch1900.AddDays(d).AddMinutes(m)
        End If
        Dim days = r.I32()
        Dim ticks = r.U32()
        Return Epoch1900.AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3))
    End Function
End Module
