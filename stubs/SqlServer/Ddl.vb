' Stand-in for SQL Server speaking TDS over PostgreSQL: CREATE/ALTER/DROP of databases (schemas), tables, indexes and views.

Partial Public Class SqlSession

    Private Class TableName
        Public Db As String
        Public Spelling As String
        Public IsTemp As Boolean
        Public [Next] As Integer

        Public ReadOnly Property Lower As String
            Get
                Return Spelling.ToLowerInvariant()
            End Get
        End Property

        Public ReadOnly Property Pg As String
            Get
                ' A local #name and a global ##name both lose every leading # and land on the same
                ' PostgreSQL temporary table, whereas SQL Server keeps the two apart as separate
                ' objects.
                If IsTemp Then Return """tds_tmp_" & Lower.TrimStart("#"c) & """"
                Return Translator.SchemaOf(Db) & ".""" & Lower.Replace("""", "") & """"
            End Get
        End Property
    End Class

    Private Function ParseTableName(toks As List(Of Tok), k As Integer) As TableName
        Dim parts As New List(Of String)
        k = ReadNameChain(toks, k, parts)
        If parts.Count = 0 Then Throw Translator.Untranslatable("a missing object name", toks)
        Dim t As New TableName With {.Spelling = parts(parts.Count - 1), .Db = db, .[Next] = k}
        ' Only the last part and the third part from the end are read, so a schema part such as
        ' dbo in db.dbo.t is dropped and every table of a database shares one PostgreSQL schema,
        ' unlike SQL Server, where same-named tables in different schemas are distinct.
        If parts.Count >= 3 AndAlso parts(parts.Count - 3) <> "" Then t.Db = parts(parts.Count - 3)
        t.IsTemp = t.Spelling.StartsWith("#")
        If catalogRef.DatabaseSpelling(t.Db) IsNot Nothing Then t.Db = catalogRef.DatabaseSpelling(t.Db)
        Return t
    End Function

    Private Sub RunDdl(s As List(Of Tok))
        Dim verb = s(0).Value.ToUpperInvariant()
        If s.Count < 2 Then Throw Translator.Untranslatable(verb, s)
        Dim k = 1
        Dim unique = False
        If s(k).IsWord("UNIQUE") Then unique = True : k += 1
        ' CLUSTERED and NONCLUSTERED are skipped here and nothing about clustering reaches
        ' PostgreSQL, so a clustered index does not order the table's rows as it does in SQL
        ' Server.
        If s(k).IsWord("CLUSTERED", "NONCLUSTERED") Then k += 1
        Dim what = s(k).Value.ToUpperInvariant()
        Select Case verb & " " & what
            Case "CREATE DATABASE"
                CreateDatabase(s(k + 1).Value)
            Case "DROP DATABASE"
                Dim name = catalogRef.DatabaseSpelling(s(k + 1).Value)
                If name Is Nothing Then Throw New TdsSqlException(3701, "Cannot drop the database '" & s(k + 1).Value & "', because it does not exist or you do not have permission.")
                PgExec("DROP SCHEMA IF EXISTS " & Translator.SchemaOf(name) & " CASCADE; DELETE FROM public.tds_databases WHERE lower(name COLLATE ""C"") = " & Tok.Quote(name.ToLowerInvariant()) &
                       "; DELETE FROM public.tds_columns WHERE db = " & Tok.Quote(name.ToLowerInvariant()))
                catalogRef.RemoveDatabase(name)
            Case "CREATE TABLE"
                CreateTable(s, k + 1)
            Case "DROP TABLE"
                Dim j = k + 1
                Dim ifExists = False
                If j + 1 < s.Count AndAlso s(j).IsWord("IF") AndAlso s(j + 1).IsWord("EXISTS") Then ifExists = True : j += 2
                Dim names As New List(Of String)
                Dim dropped As New List(Of TableName)
                Do
                    Dim t = ParseTableName(s, j)
                    names.Add(t.Pg)
                    dropped.Add(t)
                    j = t.Next
                    If j < s.Count AndAlso s(j).Kind = TK.Comma Then j += 1 Else Exit Do
                Loop
                RunPg("DROP TABLE " & If(ifExists, "IF EXISTS ", "") & String.Join(", ", names), s, False)
                For Each t In dropped
                    ForgetTable(t)
                Next
            Case "CREATE INDEX"
                Dim name = s(k + 1).Value
                If Not s(k + 2).IsWord("ON") Then Throw Translator.Untranslatable("CREATE INDEX", s)
                Dim t = ParseTableName(s, k + 3)
                Dim close = MatchParen(s, t.Next)
                Dim cols = s.GetRange(t.Next, close - t.Next + 1)
                Dim sql = "CREATE " & If(unique, "UNIQUE ", "") & "INDEX " & IndexName(t, name) & " ON " & t.Pg & " " & New Translator(Me).Translate(cols)
                Dim j = close + 1
                If j + 1 < s.Count AndAlso s(j).IsWord("INCLUDE") Then
                    Dim c2 = MatchParen(s, j + 1)
                    sql &= " INCLUDE " & New Translator(Me).Translate(s.GetRange(j + 1, c2 - j))
                End If
                RunPg(sql, s, False)
            Case "DROP INDEX"
                Dim j = k + 1
                If j + 1 < s.Count AndAlso s(j).IsWord("IF") AndAlso s(j + 1).IsWord("EXISTS") Then j += 2
                Dim name As String
                Dim t As TableName
                If j + 1 < s.Count AndAlso s(j + 1).IsWord("ON") Then
                    name = s(j).Value
                    t = ParseTableName(s, j + 2)
                Else
                    Dim full = ParseTableName(s, j)
                    name = full.Spelling
                    Dim parts = s.Skip(j).Where(Function(x) x.IsName).Select(Function(x) x.Value).ToList()
                    If parts.Count < 2 Then Throw Translator.Untranslatable("DROP INDEX", s)
                    t = New TableName With {.Db = db, .Spelling = parts(parts.Count - 2)}
                End If
                ' IF EXISTS is always sent, so dropping an index that does not exist passes
                ' silently even when the statement has no IF EXISTS, whereas SQL Server raises an
                ' error.
                RunPg("DROP INDEX IF EXISTS " & Translator.SchemaOf(t.Db) & "." & IndexName(t, name), s, False)
            Case "CREATE VIEW", "ALTER VIEW"
                Dim t = ParseTableName(s, k + 1)
                Dim asAt = t.Next
                If asAt >= s.Count OrElse Not s(asAt).IsWord("AS") Then Throw Translator.Untranslatable("CREATE VIEW", s)
                Dim body = s.GetRange(asAt + 1, s.Count - asAt - 1)
                ' ALTER VIEW becomes CREATE OR REPLACE VIEW, so altering a view that does not
                ' exist creates it instead of failing as it does in SQL Server.
                RunPg(If(verb = "ALTER", "CREATE OR REPLACE VIEW ", "CREATE VIEW ") & t.Pg & " AS " & New Translator(Me).Translate(body, True), s, False)
            Case "DROP VIEW"
                Dim j = k + 1
                Dim ifExists = False
                If j + 1 < s.Count AndAlso s(j).IsWord("IF") AndAlso s(j + 1).IsWord("EXISTS") Then ifExists = True : j += 2
                Dim t = ParseTableName(s, j)
                RunPg("DROP VIEW " & If(ifExists, "IF EXISTS ", "") & t.Pg, s, False)
            Case "ALTER TABLE"
                AlterTable(s, k + 1)
            Case Else
                Throw Translator.Untranslatable(verb & " " & what, s)
        End Select
    End Sub

    Private Shared Function IndexName(t As TableName, name As String) As String
        Return """" & (t.Lower & "_" & name.ToLowerInvariant()).Replace("""", "") & """"
    End Function

    Private Sub ForgetTable(t As TableName)
        If t.IsTemp Then Return
        PgExec("DELETE FROM public.tds_columns WHERE db = " & Tok.Quote(t.Db.ToLowerInvariant()) & " AND tbl = " & Tok.Quote(t.Lower))
        catalogRef.RemoveTable(t.Db, t.Lower)
    End Sub

    Private Sub Remember(t As TableName, cat As CatTable)
        If t.IsTemp Then Return
        Dim sb As New Text.StringBuilder()
        sb.Append("DELETE FROM public.tds_columns WHERE db = " & Tok.Quote(cat.Db) & " AND tbl = " & Tok.Quote(cat.Lower) & ";")
        For Each c In cat.Columns
            sb.Append("INSERT INTO public.tds_columns VALUES (" & Tok.Quote(cat.Db) & "," & Tok.Quote(cat.Lower) & "," & Tok.Quote(c.Lower) & "," & c.Ordinal & "," &
                      Tok.Quote(cat.Spelling) & "," & Tok.Quote(c.Spelling) & "," & Tok.Quote(c.TsqlType) & "," & If(c.IsIdentity, "true", "false") & ");")
        Next
        PgExec(sb.ToString())
        catalogRef.PutTable(cat)
    End Sub

    Private Sub CreateTable(s As List(Of Tok), k As Integer)
        Dim t = ParseTableName(s, k)
        If t.Next >= s.Count OrElse s(t.Next).Kind <> TK.LParen Then Throw Translator.Untranslatable("CREATE TABLE", s)
        Dim close = MatchParen(s, t.Next)
        Dim cat As New CatTable With {.Db = t.Db.ToLowerInvariant(), .Lower = t.Lower, .Spelling = t.Spelling}
        Dim defs As New List(Of String)
        For Each item In SplitTop(s, t.Next + 1, close - 1)
            If item.Count = 0 Then Continue For
            If IsConstraintStart(item(0)) Then
                defs.Add(TableConstraint(item))
            Else
                Dim col As CatColumn = Nothing
                defs.Add(ColumnDef(item, s, col))
                col.Ordinal = cat.Columns.Count + 1
                cat.Columns.Add(col)
            End If
        Next
        RunPg("CREATE " & If(t.IsTemp, "TEMP ", "") & "TABLE " & t.Pg & " (" & String.Join(", ", defs) & ")", s, False)
        Remember(t, cat)
    End Sub

    Private Shared Function IsConstraintStart(t As Tok) As Boolean
        Return t.IsWord("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX")
    End Function

    Private Function TableConstraint(item As List(Of Tok)) As String
        ' Inline INDEX clauses inside CREATE TABLE are refused, though SQL Server accepts them.
        If item(0).IsWord("INDEX") Then Throw Translator.Untranslatable("inline INDEX", item)
        Dim keep As New List(Of Tok)
        Dim i = 0
        While i < item.Count
            Dim x = item(i)
            If x.IsWord("CLUSTERED", "NONCLUSTERED", "ASC", "DESC") Then i += 1 : Continue While
            If x.IsWord("WITH") AndAlso i + 1 < item.Count AndAlso item(i + 1).Kind = TK.LParen Then i = MatchParen(item, i + 1) + 1 : Continue While
            If x.IsWord("ON") AndAlso i + 1 < item.Count AndAlso Not item(i + 1).IsWord("DELETE", "UPDATE") Then i += 2 : Continue While
            If x.IsWord("NOT") AndAlso i + 2 < item.Count AndAlso item(i + 1).IsWord("FOR") Then i += 3 : Continue While
            keep.Add(x)
            i += 1
        End While
        Return New Translator(Me).Translate(keep)
    End Function

    Private Function ColumnDef(item As List(Of Tok), stmt As List(Of Tok), ByRef col As CatColumn) As String
        If Not item(0).IsName Then Throw Translator.Untranslatable("column definition", stmt)
        ' Computed columns are refused here, while SQL Server supports them.
        If item.Count > 1 AndAlso item(1).IsWord("AS") Then Throw Translator.Untranslatable("computed column " & item(0).Value, stmt)
        Dim rt = Translator.ReadType(item, 1)
        Dim pgType = Translator.PgType(rt.Item1)
        If pgType Is Nothing Then Throw Translator.Untranslatable("type '" & rt.Item1 & "'", stmt)
        col = New CatColumn With {.Spelling = item(0).Value, .Lower = item(0).Value.ToLowerInvariant(), .TsqlType = rt.Item1.ToLowerInvariant()}
        Dim keep As New List(Of Tok)
        Dim i = 1 + rt.Item2
        While i < item.Count
            Dim x = item(i)
            If x.IsWord("IDENTITY") Then
                Dim seed = "1", incr = "1"
                i += 1
                If i < item.Count AndAlso item(i).Kind = TK.LParen Then
                    Dim c = MatchParen(item, i)
                    Dim a = SplitTop(item, i + 1, c - 1)
                    If a.Count >= 1 AndAlso a(0).Count > 0 Then seed = String.Join("", a(0).Select(Function(z) z.Text))
                    If a.Count >= 2 AndAlso a(1).Count > 0 Then incr = String.Join("", a(1).Select(Function(z) z.Text))
                    i = c + 1
                End If
                keep.Add(Tok.RawTok("GENERATED BY DEFAULT AS IDENTITY (START WITH " & seed & " INCREMENT BY " & incr & ")"))
                col.IsIdentity = True
                Continue While
            End If
            ' The COLLATE keyword and its collation name are both discarded, so the column gets no
            ' collation of its own, unlike SQL Server, which applies the named collation.
            If x.IsWord("COLLATE") Then i += 2 : Continue While
            If x.IsWord("CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL", "SPARSE", "FILESTREAM") Then i += 1 : Continue While
            If x.IsWord("NOT") AndAlso i + 1 < item.Count AndAlso item(i + 1).IsWord("FOR") Then i += 3 : Continue While
            If x.IsWord("WITH") AndAlso i + 1 < item.Count AndAlso item(i + 1).Kind = TK.LParen Then i = MatchParen(item, i + 1) + 1 : Continue While
            If x.IsWord("ON") AndAlso i + 1 < item.Count AndAlso Not item(i + 1).IsWord("DELETE", "UPDATE") Then i += 2 : Continue While
            If x.IsWord("DEFAULT") Then
                keep.Add(x)
                i += 1
                Dim j = i
                If j < item.Count AndAlso item(j).Kind = TK.LParen Then
                    j = MatchParen(item, j) + 1
                Else
                    Dim depth = 0
                    While j < item.Count
                        If item(j).Kind = TK.LParen Then depth += 1
                        If item(j).Kind = TK.RParen Then depth -= 1
                        If depth = 0 AndAlso j > i AndAlso item(j).IsWord("NOT", "NULL", "PRIMARY", "UNIQUE", "CONSTRAINT", "CHECK", "REFERENCES", "IDENTITY", "COLLATE", "FOREIGN", "WITH") Then Exit While
                        j += 1
                    End While
                End If
                Dim expr = item.GetRange(i, j - i)
                Dim inner = expr.Where(Function(z) z.Kind <> TK.LParen AndAlso z.Kind <> TK.RParen).ToList()
                If inner.Count = 1 AndAlso inner(0).Kind = TK.Str AndAlso inner(0).Value.Trim() = "" Then
                    Dim repl = Tok.StrTok("")
                    Translator.ReplaceBlank(repl, col)
                    expr = New List(Of Tok) From {repl}
                End If
                keep.AddRange(expr)
                i = j
                Continue While
            End If
            keep.Add(x)
            i += 1
        End While
        Dim rest = If(keep.Count = 0, "", " " & New Translator(Me).Translate(keep))
        Return """" & col.Lower.Replace("""", "") & """ " & pgType & rest
    End Function

    Private Sub AlterTable(s As List(Of Tok), k As Integer)
        Dim t = ParseTableName(s, k)
        Dim j = t.Next
        If j >= s.Count Then Throw Translator.Untranslatable("ALTER TABLE", s)
        Dim cat = catalogRef.Table(t.Db, t.Lower)
        If s(j).IsWord("ADD") Then
            Dim pieces As New List(Of String)
            Dim newCols As New List(Of CatColumn)
            Dim startAt = j + 1
            If startAt < s.Count AndAlso s(startAt).IsWord("COLUMN") Then startAt += 1
            For Each item In SplitTop(s, startAt, s.Count - 1)
                If item.Count = 0 Then Continue For
                If IsConstraintStart(item(0)) Then
                    pieces.Add("ADD " & TableConstraint(item))
                Else
                    Dim col As CatColumn = Nothing
                    pieces.Add("ADD COLUMN " & ColumnDef(item, s, col))
                    newCols.Add(col)
                End If
            Next
            RunPg("ALTER TABLE " & t.Pg & " " & String.Join(", ", pieces), s, False)
            If cat IsNot Nothing AndAlso newCols.Count > 0 Then
                For Each c In newCols
                    c.Ordinal = cat.Columns.Count + 1
                    cat.Columns.Add(c)
                Next
                Remember(t, cat)
            End If
        ElseIf s(j).IsWord("ALTER") AndAlso j + 1 < s.Count AndAlso s(j + 1).IsWord("COLUMN") Then
            Dim colName = s(j + 2).Value
            Dim rt = Translator.ReadType(s, j + 3)
            Dim pgType = Translator.PgType(rt.Item1)
            If pgType Is Nothing Then Throw Translator.Untranslatable("type '" & rt.Item1 & "'", s)
            Dim q = """" & colName.ToLowerInvariant() & """"
            Dim sql = "ALTER TABLE " & t.Pg & " ALTER COLUMN " & q & " TYPE " & pgType & " USING " & q & "::" & pgType
            Dim after = s.Skip(j + 3 + rt.Item2).ToList()
            If after.Count >= 2 AndAlso after(0).IsWord("NOT") AndAlso after(1).IsWord("NULL") Then sql &= ", ALTER COLUMN " & q & " SET NOT NULL"
            If after.Count >= 1 AndAlso after(0).IsWord("NULL") Then sql &= ", ALTER COLUMN " & q & " DROP NOT NULL"
            RunPg(sql, s, False)
            If cat IsNot Nothing AndAlso cat.Column(colName.ToLowerInvariant()) IsNot Nothing Then
                cat.Column(colName.ToLowerInvariant()).TsqlType = rt.Item1.ToLowerInvariant()
                Remember(t, cat)
            End If
        ElseIf s(j).IsWord("DROP") AndAlso j + 1 < s.Count AndAlso s(j + 1).IsWord("COLUMN") Then
            Dim names = SplitTop(s, j + 2, s.Count - 1).Where(Function(x) x.Count > 0).Select(Function(x) x(x.Count - 1).Value).ToList()
            RunPg("ALTER TABLE " & t.Pg & " " & String.Join(", ", names.Select(Function(n) "DROP COLUMN """ & n.ToLowerInvariant() & """")), s, False)
            If cat IsNot Nothing Then
                cat.Columns.RemoveAll(Function(c) names.Any(Function(n) n.ToLowerInvariant() = c.Lower))
                Remember(t, cat)
            End If
        Else
            RunPg("ALTER TABLE " & t.Pg & " " & New Translator(Me).Translate(s.Skip(j).ToList()), s, False)
        End If
    End Sub
End Class
