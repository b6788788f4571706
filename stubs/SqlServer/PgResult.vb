' Stand-in for SQL Server speaking TDS over PostgreSQL: reads a PostgreSQL result into TDS columns with T-SQL names and types.
Imports Npgsql

Public Class PgResult
    Public Columns As List(Of ResultColumn)
    Public Rows As New List(Of Object())
    Public Affected As Long = -1

    Public Shared Function Read(rd As NpgsqlDataReader, s As SqlSession, orig As List(Of Tok)) As PgResult
        Dim r As New PgResult
        If rd.FieldCount = 0 Then
            r.Affected = rd.RecordsAffected
            Return r
        End If
        Dim spell = Spellings(orig)
        Dim star = orig.Any(Function(t) t.IsOp("*") AndAlso True)
        r.Columns = New List(Of ResultColumn)
        For i = 0 To rd.FieldCount - 1
            Dim c As New ResultColumn
            Dim pgName = rd.GetName(i)
            c.Name = ColumnName(pgName, spell, star, s)
            Dim tn = rd.GetDataTypeName(i).ToLowerInvariant()
            Select Case True
                Case tn = "integer" : c.Kind = ColKind.Int4
                Case tn = "bigint" : c.Kind = ColKind.Int8
                Case tn = "smallint"
                    c.Kind = ColKind.Int2
                    Dim cc = s.Cat.FindColumn(s.CurrentDb, pgName.ToLowerInvariant())
                    ' A smallint result is reported as tinyint when the current database's catalog
                    ' holds a tinyint column of the same name, matched by name alone and whatever
                    ' table the value came from, whereas SQL Server reports the type of the actual
                    ' source column.
                    If cc IsNot Nothing AndAlso cc.TsqlType.ToLowerInvariant().StartsWith("tinyint") Then c.Kind = ColKind.Int1
                Case tn = "boolean" : c.Kind = ColKind.Bit
                Case tn.StartsWith("numeric") OrElse tn = "money"
                    c.Kind = ColKind.Dec
                    c.Scale = -1
                    Dim p = tn.IndexOf("("c)
                    If p > 0 Then
                        Dim ps = tn.Substring(p + 1).TrimEnd(")"c).Split(","c)
                        c.Precision = CInt(ps(0))
                        c.Scale = If(ps.Length > 1, CInt(ps(1)), 0)
                    End If
                Case tn = "double precision" : c.Kind = ColKind.Float8
                Case tn = "real" : c.Kind = ColKind.Float4
                Case tn.StartsWith("timestamp") : c.Kind = ColKind.DateTime
                Case tn = "date" : c.Kind = If(s.SupportsDate, ColKind.DateOnly, ColKind.DateTime)
                Case tn = "uuid" : c.Kind = ColKind.Guid
                Case tn = "bytea" : c.Kind = ColKind.VarBinary
                Case Else : c.Kind = ColKind.NVarChar
            End Select
            r.Columns.Add(c)
        Next
        While rd.Read()
            Dim row(rd.FieldCount - 1) As Object
            For i = 0 To rd.FieldCount - 1
                row(i) = ValueAt(rd, i, r.Columns(i))
            Next
            r.Rows.Add(row)
        End While
        r.Affected = r.Rows.Count
        ' unconstrained numerics: scale from the data, long text/binary as (max)
        For i = 0 To r.Columns.Count - 1
            Dim c = r.Columns(i)
            If c.Kind = ColKind.Dec AndAlso c.Scale < 0 Then
                Dim sc = 0
                Dim intDigits = 1
                For Each row In r.Rows
                    If TypeOf row(i) Is Decimal Then
                        Dim d = DirectCast(row(i), Decimal)
                        sc = Math.Max(sc, TdsTypes.ScaleOf(d))
                        intDigits = Math.Max(intDigits, Decimal.Truncate(Math.Abs(d)).ToString(Globalization.CultureInfo.InvariantCulture).Length)
                    End If
                Next
                ' money comes back as decimal rather than money, and a numeric without declared
                ' precision gets precision 38 with a scale taken from the largest scale in the
                ' returned rows, so the reported type can change with the data, unlike SQL Server,
                ' which reports the declared type.
                c.Precision = 38
                c.Scale = Math.Min(sc, 38 - intDigits)
            End If
            Dim ci = i
            If c.Kind = ColKind.NVarChar Then c.IsMax = r.Rows.Any(Function(x) TypeOf x(ci) Is String AndAlso DirectCast(x(ci), String).Length > 4000)
            If c.Kind = ColKind.VarBinary Then c.IsMax = r.Rows.Any(Function(x) TypeOf x(ci) Is Byte() AndAlso DirectCast(x(ci), Byte()).Length > 8000)
        Next
        Return r
    End Function

    Private Shared Function ValueAt(rd As NpgsqlDataReader, i As Integer, c As ResultColumn) As Object
        If rd.IsDBNull(i) Then Return DBNull.Value
        Try
            Dim v = rd.GetValue(i)
            Select Case c.Kind
                Case ColKind.NVarChar
                    If TypeOf v Is String Then Return v
                    Return TdsTypes.TextOf(v)
                Case ColKind.DateTime
                    If TypeOf v Is Date AndAlso DirectCast(v, Date).Kind = DateTimeKind.Utc Then Return DirectCast(v, Date).ToLocalTime()
                    Return v
                Case Else
                    Return v
            End Select
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is NotSupportedException
            If c.Kind = ColKind.Dec Then Return CDec(rd.GetDouble(i))
            Return rd.GetFieldValue(Of String)(i)
        End Try
    End Function

    ''' <summary>Lower-case name to spelling, from the identifiers of the T-SQL statement (first occurrence wins).</summary>
    Private Shared Function Spellings(orig As List(Of Tok)) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        For Each t In orig
            If t.IsName Then
                Dim k = t.Value.ToLowerInvariant()
                If Not d.ContainsKey(k) Then d(k) = t.Value
            ElseIf t.Kind = TK.Str Then
                ' 'alias' form
                Dim k = t.Value.ToLowerInvariant()
                If Not d.ContainsKey(k) Then d(k) = t.Value
            End If
        Next
        Return d
    End Function

    Private Shared Function ColumnName(pgName As String, spell As Dictionary(Of String, String), star As Boolean, s As SqlSession) As String
        If pgName.StartsWith(Translator.NoName) OrElse pgName = "?column?" Then Return ""
        Dim k = pgName.ToLowerInvariant()
        Dim fromQuery As String = Nothing
        spell.TryGetValue(k, fromQuery)
        Dim cc = s.Cat.FindColumn(s.CurrentDb, k)
        If star AndAlso cc IsNot Nothing Then Return cc.Spelling
        If fromQuery IsNot Nothing Then Return fromQuery
        If cc IsNot Nothing Then Return cc.Spelling
        Return pgName
    End Function
End Class
