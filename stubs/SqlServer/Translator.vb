' Stand-in for SQL Server speaking TDS over PostgreSQL: rewrites T-SQL statements (as token lists) into PostgreSQL SQL.
Imports System.Globalization

''' <summary>What the translator needs from the session.</summary>
Public Interface ITranslateContext
    ReadOnly Property CurrentDb As String
    ReadOnly Property Cat As Catalog
    ''' <summary>PostgreSQL literal text for @name / @@name, or Nothing when unknown.</summary>
    Function VariableLiteral(name As String) As String
    Function ScopeIdentityLiteral() As String
End Interface

Public Class Translator
    Private ReadOnly ctx As ITranslateContext
    Private nonameCount As Integer

    Public Const NoName As String = "__tds_noname"

    Public Sub New(ctx As ITranslateContext)
        Me.ctx = ctx
    End Sub

    Public Shared Function SchemaOf(db As String) As String
        Return """" & db.ToLowerInvariant().Replace("""", "") & """"
    End Function

    Public Shared Function Untranslatable(what As String, stmt As List(Of Tok)) As TdsSqlException
        Return New TdsSqlException(50000, "SQL Server stand-in cannot translate " & what & " in statement: " & Shorten(JoinOrig(stmt)))
    End Function

    Public Shared Function Shorten(s As String) As String
        Return If(s.Length > 400, s.Substring(0, 400) & " ...", s)
    End Function

    ' ------------------------------------------------------------------ general expression/query translation

    ''' <summary>Translates any DML/query statement (token list) to PostgreSQL text.</summary>
    Public Function Translate(stmt As List(Of Tok), Optional topLevelSelect As Boolean = False) As String
        Dim toks = Prepare(stmt)
        toks = Rewrite(toks, stmt)
        toks = TopToLimit(toks, stmt)
        If topLevelSelect Then NameSelectList(toks)
        Return JoinPg(toks)
    End Function

    ''' <summary>Variables substituted, table hints removed, blank literals typed for numeric/date columns.</summary>
    Public Function Prepare(stmt As List(Of Tok)) As List(Of Tok)
        Dim toks As New List(Of Tok)
        Dim i = 0
        While i < stmt.Count
            Dim t = stmt(i)
            ' Table hints are dropped in this stub, so NOLOCK gives no dirty reads and UPDLOCK or
            ' HOLDLOCK take no locks, unlike SQL Server, which honours them.
            If t.IsWord("WITH") AndAlso i + 2 < stmt.Count AndAlso stmt(i + 1).Kind = TK.LParen AndAlso stmt(i + 2).IsWord(
                "NOLOCK", "READUNCOMMITTED", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "TABLOCK", "TABLOCKX", "PAGLOCK", "READPAST", "XLOCK", "NOWAIT", "READCOMMITTED", "SERIALIZABLE", "REPEATABLEREAD", "INDEX") Then
                i = MatchParen(stmt, i + 1) + 1
                Continue While
            End If
            If t.Kind = TK.LParen AndAlso i + 2 < stmt.Count AndAlso stmt(i + 1).IsWord("NOLOCK") AndAlso stmt(i + 2).Kind = TK.RParen AndAlso i > 0 AndAlso stmt(i - 1).IsName Then
                i += 3
                Continue While
            End If
            If t.Kind = TK.Var Then
                Dim lit = ctx.VariableLiteral(t.Value)
                If lit Is Nothing Then Throw New TdsSqlException(137, "Must declare the scalar variable """ & t.Value & """.")
                Dim r = Tok.RawTok(lit)
                r.Orig = t.Orig
                If lit.StartsWith("'") AndAlso lit.EndsWith("'") Then
                    r.Kind = TK.Str
                    r.Value = lit.Substring(1, lit.Length - 2).Replace("''", "'")
                End If
                toks.Add(r)
                i += 1
                Continue While
            End If
            toks.Add(New Tok(t.Kind, t.Text, t.Value) With {.Orig = t.Orig})
            i += 1
        End While
        BlankLiterals(toks)
        Return toks
    End Function

    ''' <summary>col = '' (and '' = col) on an int/decimal/datetime column: '' means 0 / 1900-01-01 as in SQL Server.</summary>
    Private Sub BlankLiterals(toks As List(Of Tok))
        For i = 0 To toks.Count - 1
            Dim t = toks(i)
            If t.Kind <> TK.Str OrElse t.Value.Trim() <> "" Then Continue For
            Dim col As Tok = Nothing
            If i >= 2 AndAlso IsCompare(toks(i - 1)) AndAlso toks(i - 2).IsName Then col = toks(i - 2)
            If col Is Nothing AndAlso i + 2 < toks.Count AndAlso IsCompare(toks(i + 1)) AndAlso toks(i + 2).IsName AndAlso Not (i + 3 < toks.Count AndAlso toks(i + 3).Kind = TK.Dot) Then col = toks(i + 2)
            If col Is Nothing AndAlso i > 0 AndAlso toks(i - 1).IsWord("THEN", "ELSE") Then col = CaseSibling(toks, i)
            If col Is Nothing Then Continue For
            Dim c = ctx.Cat.FindColumn(ctx.CurrentDb, col.Value.ToLowerInvariant())
            If c IsNot Nothing Then ReplaceBlank(t, c)
        Next
    End Sub

    ''' <summary>For '' as a CASE result: a column given as another result of the same CASE (its type decides).</summary>
    Private Function CaseSibling(toks As List(Of Tok), i As Integer) As Tok
        Dim depth = 0
        Dim start = -1
        For k = i - 1 To 0 Step -1
            If toks(k).IsWord("END") Then depth += 1
            If toks(k).IsWord("CASE") Then
                If depth = 0 Then start = k : Exit For
                depth -= 1
            End If
        Next
        If start < 0 Then Return Nothing
        depth = 0
        For k = start + 1 To toks.Count - 2
            If toks(k).IsWord("CASE") Then depth += 1
            If toks(k).IsWord("END") Then
                If depth = 0 Then Exit For
                depth -= 1
            End If
            If depth = 0 AndAlso toks(k).IsWord("THEN", "ELSE") AndAlso toks(k + 1).IsName AndAlso Not toks(k + 1).IsWord("NULL", "CASE") Then
                Dim n = k + 1
                While n + 2 < toks.Count AndAlso toks(n + 1).Kind = TK.Dot AndAlso toks(n + 2).IsName
                    n += 2
                End While
                Dim c = ctx.Cat.FindColumn(ctx.CurrentDb, toks(n).Value.ToLowerInvariant())
                If c IsNot Nothing AndAlso c.Category <> "text" Then Return toks(n)
            End If
        Next
        Return Nothing
    End Function

    Private Shared Function IsCompare(t As Tok) As Boolean
        Return t.Kind = TK.Op AndAlso (t.Text = "=" OrElse t.Text = "<>" OrElse t.Text = "!=" OrElse t.Text = "<" OrElse t.Text = ">" OrElse t.Text = "<=" OrElse t.Text = ">=")
    End Function

    Public Shared Sub ReplaceBlank(t As Tok, c As CatColumn)
        Select Case c.Category
            Case "int", "num" : t.Text = "'0'" : t.Value = "0"
            Case "date" : t.Text = "'1900-01-01'" : t.Value = "1900-01-01"
        End Select
    End Sub

    ''' <summary>Names, functions, CAST/CONVERT types, LIKE; recursive over parenthesised parts.</summary>
    Private Function Rewrite(toks As List(Of Tok), stmt As List(Of Tok)) As List(Of Tok)
        Dim o As New List(Of Tok)
        Dim i = 0
        While i < toks.Count
            Dim t = toks(i)
            Dim nextIsParen = i + 1 < toks.Count AndAlso toks(i + 1).Kind = TK.LParen
            Dim prevIsDot = i > 0 AndAlso toks(i - 1).Kind = TK.Dot
            If t.Kind = TK.Dot AndAlso Not prevIsDot AndAlso i + 2 < toks.Count AndAlso toks(i + 1).Kind = TK.Dot AndAlso toks(i + 2).IsName AndAlso
               Not (i > 0 AndAlso ((toks(i - 1).IsName AndAlso Not BeforeTable(toks(i - 1))) OrElse toks(i - 1).Kind = TK.Raw)) Then
                ' "..TABLE" with an empty database part: the current database
                i += 2
                Continue While
            End If
            If t.IsName AndAlso Not prevIsDot AndAlso i + 1 < toks.Count AndAlso toks(i + 1).Kind = TK.Dot AndAlso Not BeforeTable(t) Then
                i = NameChain(toks, i, o, stmt)
                Continue While
            End If
            If t.Kind = TK.Ident AndAlso nextIsParen AndAlso Not prevIsDot Then
                Dim handled = RewriteFunction(toks, i, o, stmt)
                If handled >= 0 Then
                    i = handled
                    Continue While
                End If
            End If
            If t.Kind = TK.Ident Then
                Select Case t.Value.ToUpperInvariant()
                    Case "LIKE" : o.Add(Tok.RawTok("ILIKE")) : i += 1 : Continue While
                    Case "CURRENT_TIMESTAMP" : o.Add(Tok.RawTok("LOCALTIMESTAMP")) : i += 1 : Continue While
                End Select
                If t.Value.StartsWith("#") Then
                    ' Every leading # is trimmed in this stub, so #t and ##t both become
                    ' tds_tmp_t, while SQL Server keeps local and global temporary tables apart.
                    o.Add(New Tok(TK.Ident, "tds_tmp_" & t.Value.TrimStart("#"c)) With {.Orig = t.Orig})
                    i += 1
                    Continue While
                End If
            End If
            If t.Kind = TK.QIdent Then
                o.Add(New Tok(TK.QIdent, """" & t.Value.ToLowerInvariant().Replace("""", """""") & """", t.Value) With {.Orig = t.Orig})
                i += 1
                Continue While
            End If
            If t.Kind = TK.Op AndAlso t.Text = "!<" Then o.Add(Tok.RawTok(">=")) : i += 1 : Continue While
            If t.Kind = TK.Op AndAlso t.Text = "!>" Then o.Add(Tok.RawTok("<=")) : i += 1 : Continue While
            o.Add(t)
            i += 1
        End While
        Return o
    End Function

    ''' <summary>A keyword that a table name follows: in "FROM..T" it is no database name.</summary>
    Private Shared Function BeforeTable(t As Tok) As Boolean
        Return t.IsWord("FROM", "JOIN", "INTO", "UPDATE", "TABLE")
    End Function

    ''' <summary>db..T, db.dbo.T, dbo.T, srv.db.dbo.T, alias.col, T.*</summary>
    Private Function NameChain(toks As List(Of Tok), i As Integer, o As List(Of Tok), stmt As List(Of Tok)) As Integer
        Dim parts As New List(Of Tok)
        parts.Add(toks(i))
        Dim j = i + 1
        While j < toks.Count AndAlso toks(j).Kind = TK.Dot
            If j + 1 < toks.Count AndAlso (toks(j + 1).IsName OrElse toks(j + 1).IsOp("*")) Then
                parts.Add(toks(j + 1))
                j += 2
            ElseIf j + 1 < toks.Count AndAlso toks(j + 1).Kind = TK.Dot Then
                parts.Add(Nothing)
                j += 1
            Else
                Exit While
            End If
        End While
        Dim spelled = String.Join(".", parts.Select(Function(p) If(p Is Nothing, "", p.Orig)))
        If parts.Count > 4 Then
            Throw New TdsSqlException(117, "The object name '" & spelled & "' contains more than the maximum number of prefixes. The maximum is 3.")
        End If
        Dim emit As New List(Of String)
        ' A four-part name loses its server part in this stub, so srv.db.dbo.T reads the local
        ' schema of db, while SQL Server would send it to the linked server srv.
        If parts.Count = 4 Then parts.RemoveAt(0)
        If parts.Count = 3 Then
            If parts(0) Is Nothing Then
                emit.Add(Part(parts(2)))
            Else
                emit.Add(SchemaOf(parts(0).Value))
                emit.Add(Part(parts(2)))
            End If
        ElseIf parts.Count = 2 Then
            If parts(0) IsNot Nothing AndAlso parts(0).Value.Equals("dbo", StringComparison.OrdinalIgnoreCase) Then
                emit.Add(Part(parts(1)))
            Else
                emit.Add(If(parts(0) Is Nothing, "", Part(parts(0))))
                emit.Add(Part(parts(1)))
            End If
        End If
        Dim r = Tok.RawTok(String.Join(".", emit))
        r.Orig = spelled
        r.Value = If(parts(parts.Count - 1) Is Nothing, "", parts(parts.Count - 1).Value)
        r.Kind = TK.Ident
        o.Add(r)
        Return j
    End Function

    Private Shared Function Part(t As Tok) As String
        If t Is Nothing Then Return ""
        If t.Kind = TK.Op Then Return "*"
        If t.Kind = TK.QIdent Then Return """" & t.Value.ToLowerInvariant().Replace("""", """""") & """"
        If t.Value.StartsWith("#") Then Return "tds_tmp_" & t.Value.TrimStart("#"c)
        Return t.Text
    End Function

    ''' <summary>Returns the index after the rewritten call, or -1 when the function passes through unchanged.</summary>
    Private Function RewriteFunction(toks As List(Of Tok), i As Integer, o As List(Of Tok), stmt As List(Of Tok)) As Integer
        Dim name = toks(i).Value.ToUpperInvariant()
        Dim close = MatchParen(toks, i + 1)
        Dim args = If(close = i + 2, New List(Of List(Of Tok)), SplitTop(toks, i + 2, close - 1))
        Select Case name
            Case "ISNULL"
                o.Add(Tok.RawTok("tds_isnull"))
                EmitArgs(o, args, stmt)
            Case "GETDATE", "SYSDATETIME"
                ' LOCALTIMESTAMP stays fixed for the whole PostgreSQL transaction and has
                ' millisecond precision in this stub, while SQL Server's GETDATE moves on from one
                ' statement to the next and SYSDATETIME gives seven fractional digits.
                o.Add(Tok.RawTok("LOCALTIMESTAMP(3)"))
            Case "GETUTCDATE", "SYSUTCDATETIME"
                o.Add(Tok.RawTok("(now() AT TIME ZONE 'utc')"))
            Case "COUNT"
                ' T-SQL COUNT is int (PostgreSQL: bigint)
                If close + 1 < toks.Count AndAlso toks(close + 1).IsWord("OVER") Then Return -1
                o.Add(Tok.RawTok("CAST(count"))
                EmitArgs(o, args, stmt)
                o.Add(Tok.RawTok("AS integer)"))
            Case "LEN" : o.Add(Tok.RawTok("tds_len")) : EmitArgs(o, args, stmt)
            ' A third start-position argument is dropped in this stub, so CHARINDEX always
            ' searches from the first character, unlike SQL Server.
            Case "CHARINDEX" : o.Add(Tok.RawTok("tds_charindex")) : EmitArgs(o, args.Take(2).ToList(), stmt)
            Case "NEWID" : o.Add(Tok.RawTok("gen_random_uuid()"))
            Case "ISNUMERIC" : o.Add(Tok.RawTok("tds_isnumeric")) : EmitArgs(o, args, stmt)
            ' The optional object-type argument is dropped in this stub, while SQL Server uses it
            ' to match only objects of that type.
            Case "OBJECT_ID" : o.Add(Tok.RawTok("tds_object_id")) : EmitArgs(o, args.Take(1).ToList(), stmt)
            Case "SPACE" : o.Add(Tok.RawTok("repeat(' ', ")) : o.AddRange(Rewrite(args(0), stmt)) : o.Add(Tok.RawTok(")"))
            Case "REPLICATE" : o.Add(Tok.RawTok("repeat")) : EmitArgs(o, args, stmt)
            ' IDENT_CURRENT ignores its table argument in this stub and gives the session's scope
            ' identity, while SQL Server returns the last identity generated for that table in any
            ' session or scope.
            Case "SCOPE_IDENTITY", "IDENT_CURRENT" : o.Add(Tok.RawTok(ctx.ScopeIdentityLiteral()))
            ' Any database-id argument is ignored in this stub, so DB_NAME(n) names the current
            ' database, unlike SQL Server.
            Case "DB_NAME" : o.Add(Tok.RawTok(Tok.Quote(ctx.CurrentDb)))
            Case "YEAR", "MONTH", "DAY"
                o.Add(Tok.RawTok("tds_datepart('" & name.ToLowerInvariant() & "', "))
                o.AddRange(Rewrite(args(0), stmt))
                o.Add(Tok.RawTok(")"))
            Case "DATEPART", "DATEADD", "DATEDIFF"
                If args.Count < 2 OrElse args(0).Count <> 1 Then Throw Untranslatable(name, stmt)
                o.Add(Tok.RawTok("tds_" & name.ToLowerInvariant() & "(" & Tok.Quote(args(0)(0).Value.ToLowerInvariant())))
                For k = 1 To args.Count - 1
                    o.Add(New Tok(TK.Comma, ","))
                    o.Add(Tok.RawTok("CAST(("))
                    o.AddRange(Rewrite(args(k), stmt))
                    o.Add(Tok.RawTok(If(name = "DATEADD" AndAlso k = 1, ") AS double precision)", ") AS timestamp)")))
                Next
                o.Add(Tok.RawTok(")"))
            Case "IIF"
                If args.Count <> 3 Then Throw Untranslatable("IIF", stmt)
                o.Add(Tok.RawTok("(CASE WHEN"))
                o.AddRange(Rewrite(args(0), stmt))
                o.Add(Tok.RawTok("THEN"))
                o.AddRange(Rewrite(args(1), stmt))
                o.Add(Tok.RawTok("ELSE"))
                o.AddRange(Rewrite(args(2), stmt))
                o.Add(Tok.RawTok("END)"))
            ' TRY_CAST here, and TRY_CONVERT below, become a plain CAST in this stub, so a failed
            ' conversion raises a PostgreSQL error, while SQL Server returns NULL.
            Case "CAST", "TRY_CAST"
                Dim asAt = -1
                Dim depth = 0
                For k = i + 2 To close - 1
                    If toks(k).Kind = TK.LParen Then depth += 1
                    If toks(k).Kind = TK.RParen Then depth -= 1
                    If depth = 0 AndAlso toks(k).IsWord("AS") Then asAt = k
                Next
                If asAt < 0 Then Throw Untranslatable("CAST without AS", stmt)
                Dim expr = toks.GetRange(i + 2, asAt - i - 2)
                Dim typ = toks.GetRange(asAt + 1, close - asAt - 1)
                o.Add(Tok.RawTok("CAST("))
                o.AddRange(Rewrite(expr, stmt))
                o.Add(Tok.RawTok("AS " & CastType(typ, stmt) & ")"))
            Case "CONVERT", "TRY_CONVERT"
                If args.Count < 2 Then Throw Untranslatable("CONVERT", stmt)
                Dim pgType = CastType(args(0), stmt)
                Dim style = If(args.Count > 2 AndAlso args(2).Count = 1, args(2)(0).Text, Nothing)
                Dim fmt = StyleFormat(style)
                Dim isText = pgType.StartsWith("varchar") OrElse pgType = "text" OrElse pgType.StartsWith("char")
                If fmt IsNot Nothing AndAlso isText Then
                    o.Add(Tok.RawTok("CAST(to_char(CAST(("))
                    o.AddRange(Rewrite(args(1), stmt))
                    o.Add(Tok.RawTok(") AS timestamp), '" & fmt & "') AS " & pgType & ")"))
                ElseIf fmt IsNot Nothing AndAlso (pgType = "timestamp" OrElse pgType = "date") Then
                    o.Add(Tok.RawTok("CAST(to_timestamp(CAST(("))
                    o.AddRange(Rewrite(args(1), stmt))
                    o.Add(Tok.RawTok(") AS text), '" & fmt & "') AS " & pgType & ")"))
                Else
                    o.Add(Tok.RawTok("CAST(("))
                    o.AddRange(Rewrite(args(1), stmt))
                    o.Add(Tok.RawTok(") AS " & pgType & ")"))
                End If
            Case Else
                Return -1
        End Select
        Return close + 1
    End Function

    Private Sub EmitArgs(o As List(Of Tok), args As List(Of List(Of Tok)), stmt As List(Of Tok))
        o.Add(New Tok(TK.LParen, "("))
        For k = 0 To args.Count - 1
            If k > 0 Then o.Add(New Tok(TK.Comma, ","))
            o.AddRange(Rewrite(args(k), stmt))
        Next
        o.Add(New Tok(TK.RParen, ")"))
    End Sub

    ''' <summary>
    ''' In this stub, styles not listed give Nothing, so CONVERT ignores them and does a plain CAST,
    ''' while SQL Server applies each style it defines (style 1 gives mm/dd/yy); style 126 also puts
    ''' a space here where SQL Server writes a T between date and time.
    ''' </summary>
    Private Shared Function StyleFormat(style As String) As String
        Select Case style
            Case Nothing : Return Nothing
            Case "112" : Return "YYYYMMDD"
            Case "104" : Return "DD.MM.YYYY"
            Case "103" : Return "DD/MM/YYYY"
            Case "101" : Return "MM/DD/YYYY"
            Case "102" : Return "YYYY.MM.DD"
            Case "108", "8" : Return "HH24:MI:SS"
            Case "120", "20" : Return "YYYY-MM-DD HH24:MI:SS"
            Case "121", "21", "126" : Return "YYYY-MM-DD HH24:MI:SS.MS"
            Case "23" : Return "YYYY-MM-DD"
            Case Else : Return Nothing
        End Select
    End Function

    ' ------------------------------------------------------------------ types

    ''' <summary>Type name and optional (args) at the start of toks; returns (tsql spelled type, tokens used).</summary>
    Public Shared Function ReadType(toks As List(Of Tok), start As Integer) As Tuple(Of String, Integer)
        Dim k = start
        If k >= toks.Count OrElse Not toks(k).IsName Then Return Tuple.Create("", 0)
        Dim name = toks(k).Value
        k += 1
        ' schema-qualified type [dbo].[int] / sys.int
        While k + 1 < toks.Count AndAlso toks(k).Kind = TK.Dot AndAlso toks(k + 1).IsName
            name = toks(k + 1).Value
            k += 2
        End While
        If name.Equals("double", StringComparison.OrdinalIgnoreCase) AndAlso k < toks.Count AndAlso toks(k).IsWord("PRECISION") Then k += 1 : name = "float"
        If k < toks.Count AndAlso toks(k).Kind = TK.LParen Then
            Dim close = MatchParen(toks, k)
            name &= "(" & String.Join("", toks.GetRange(k + 1, close - k - 1).Select(Function(x) x.Text)) & ")"
            k = close + 1
        End If
        Return Tuple.Create(name, k - start)
    End Function

    ''' <summary>T-SQL type to a PostgreSQL column type; text types become case-insensitive citext.</summary>
    Public Shared Function PgType(tsql As String, Optional forCast As Boolean = False) As String
        Dim t = tsql.ToLowerInvariant().Trim()
        Dim args = ""
        Dim p = t.IndexOf("("c)
        If p >= 0 Then
            args = t.Substring(p + 1).TrimEnd(")"c).Trim()
            t = t.Substring(0, p).Trim()
        End If
        Select Case t
            Case "int", "integer" : Return "integer"
            Case "bigint" : Return "bigint"
            ' tinyint becomes smallint in this stub, so a column accepts -1 or 300, while SQL
            ' Server's tinyint holds only 0 to 255.
            Case "smallint", "tinyint" : Return "smallint"
            Case "bit" : Return "boolean"
            Case "decimal", "numeric", "dec"
                If args = "" Then Return "numeric(18,0)"
                If Not args.Contains(","c) Then Return "numeric(" & args & ",0)"
                Return "numeric(" & args & ")"
            Case "money" : Return "numeric(19,4)"
            Case "smallmoney" : Return "numeric(10,4)"
            Case "float"
                If args <> "" AndAlso Val(args) <= 24 Then Return "real"
                Return "double precision"
            Case "real" : Return "real"
            Case "datetime", "datetime2", "smalldatetime" : Return "timestamp"
            Case "date" : Return "date"
            Case "time" : Return "time"
            ' timestamptz stores an instant without its offset, so the offset written into a
            ' datetimeoffset value is not returned as SQL Server returns it.
            Case "datetimeoffset" : Return "timestamptz"
            Case "char", "varchar", "nchar", "nvarchar", "text", "ntext", "sysname", "xml", "sql_variant"
                If forCast Then
                    If args = "max" OrElse t = "text" OrElse t = "ntext" OrElse t = "xml" OrElse t = "sql_variant" Then Return "text"
                    If args = "" Then Return If(t.StartsWith("n") OrElse t = "sysname", "varchar(30)", "varchar(30)")
                    Return "varchar(" & args & ")"
                End If
                Return "public.citext"
            ' timestamp and rowversion become a plain bytea column in this stub, which gets no
            ' value by itself, while SQL Server fills rowversion and bumps it on each insert and
            ' update.
            Case "binary", "varbinary", "image", "timestamp", "rowversion" : Return "bytea"
            Case "uniqueidentifier" : Return "uuid"
            Case Else : Return Nothing
        End Select
    End Function

    Private Shared Function CastType(typ As List(Of Tok), stmt As List(Of Tok)) As String
        Dim rt = ReadType(typ, 0)
        Dim pg = PgType(rt.Item1, True)
        If pg Is Nothing OrElse rt.Item2 <> typ.Count Then Throw Untranslatable("type '" & JoinOrig(typ) & "'", stmt)
        Return pg
    End Function

    ' ------------------------------------------------------------------ TOP n -> LIMIT n

    Private Function TopToLimit(toks As List(Of Tok), stmt As List(Of Tok)) As List(Of Tok)
        For i = toks.Count - 1 To 1 Step -1
            If Not toks(i).IsWord("TOP") Then Continue For
            Dim prev = toks(i - 1)
            ' TOP on DELETE, UPDATE and INSERT raises an error in this stub although SQL Server
            ' accepts it; TOP ... PERCENT and WITH TIES below are refused the same way.
            If prev.IsWord("DELETE", "UPDATE", "INSERT") Then Throw Untranslatable("TOP in " & prev.Value.ToUpperInvariant(), stmt)
            If Not prev.IsWord("SELECT", "DISTINCT", "ALL") Then Continue For
            Dim countText As String
            Dim removeTo As Integer
            If i + 1 < toks.Count AndAlso toks(i + 1).Kind = TK.LParen Then
                Dim close = MatchParen(toks, i + 1)
                countText = JoinPg(toks.GetRange(i + 1, close - i))
                removeTo = close
            ElseIf i + 1 < toks.Count AndAlso (toks(i + 1).Kind = TK.Num OrElse toks(i + 1).Kind = TK.Raw OrElse toks(i + 1).Kind = TK.Str) Then
                countText = toks(i + 1).Text
                removeTo = i + 1
            Else
                Throw Untranslatable("TOP", stmt)
            End If
            If removeTo + 1 < toks.Count AndAlso toks(removeTo + 1).IsWord("PERCENT") Then Throw Untranslatable("TOP ... PERCENT", stmt)
            If removeTo + 2 < toks.Count AndAlso toks(removeTo + 1).IsWord("WITH") AndAlso toks(removeTo + 2).IsWord("TIES") Then Throw Untranslatable("TOP ... WITH TIES", stmt)
            toks.RemoveRange(i, removeTo - i + 1)
            Dim depth = 0
            Dim k = i
            While k < toks.Count
                Dim t = toks(k)
                If t.Kind = TK.LParen Then depth += 1
                If t.Kind = TK.RParen Then
                    If depth = 0 Then Exit While
                    depth -= 1
                End If
                If depth = 0 AndAlso t.IsWord("UNION", "EXCEPT", "INTERSECT", "OPTION", "FOR") Then Exit While
                k += 1
            End While
            toks.Insert(k, Tok.RawTok("LIMIT " & countText))
        Next
        Return toks
    End Function

    ' ------------------------------------------------------------------ select list names

    ''' <summary>Gives unnamed expressions of the outer select list an alias that the result maps back to "".</summary>
    Private Sub NameSelectList(toks As List(Of Tok))
        If toks.Count = 0 OrElse Not toks(0).IsWord("SELECT") Then Return
        Dim start = 1
        If start < toks.Count AndAlso toks(start).IsWord("DISTINCT", "ALL") Then start += 1
        Dim depth = 0
        Dim [end] = toks.Count
        For k = start To toks.Count - 1
            Dim t = toks(k)
            If t.Kind = TK.LParen Then depth += 1
            If t.Kind = TK.RParen Then depth -= 1
            If depth = 0 AndAlso (t.IsWord("FROM", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "INTO", "OPTION", "WINDOW") OrElse (t.Kind = TK.Raw AndAlso t.Text.StartsWith("LIMIT "))) Then
                [end] = k
                Exit For
            End If
        Next
        If [end] <= start Then Return
        Dim items = SplitTop(toks, start, [end] - 1)
        Dim rebuilt As New List(Of Tok)
        For Each item In items
            If rebuilt.Count > 0 Then rebuilt.Add(New Tok(TK.Comma, ","))
            Dim named = ItemHasName(item)
            rebuilt.AddRange(item)
            If Not named Then
                nonameCount += 1
                rebuilt.Add(Tok.RawTok("AS """ & NoName & nonameCount & """"))
            End If
        Next
        toks.RemoveRange(start, [end] - start)
        toks.InsertRange(start, rebuilt)
    End Sub

    Private Shared Function ItemHasName(item As List(Of Tok)) As Boolean
        If item.Count = 0 Then Return True
        Dim last = item(item.Count - 1)
        If item.Count = 1 Then Return last.IsName OrElse last.IsOp("*")
        If item.Count >= 2 AndAlso item(item.Count - 2).IsWord("AS") Then Return True
        If item.Count = 3 AndAlso item(1).Kind = TK.Dot Then Return True
        If last.IsOp("*") AndAlso item(item.Count - 2).Kind = TK.Dot Then Return True
        If (last.IsName OrElse last.Kind = TK.Str) AndAlso Not last.IsWord("END", "NULL") Then
            Dim prev = item(item.Count - 2)
            If prev.Kind = TK.RParen OrElse prev.IsName OrElse prev.Kind = TK.Num OrElse prev.Kind = TK.Str OrElse prev.Kind = TK.Raw Then
                ' A string alias is lowercased in this stub, so SELECT 1 'Total' names the column
                ' total, while SQL Server keeps Total.
                If last.Kind = TK.Str Then last.Text = """" & last.Value.ToLowerInvariant() & """"
                Return True
            End If
        End If
        ' alias = expression (T-SQL form)
        If item.Count >= 3 AndAlso item(0).IsName AndAlso item(1).IsOp("=") Then
            Dim aliasTok = item(0)
            item.RemoveRange(0, 2)
            item.Add(Tok.RawTok("AS"))
            item.Add(aliasTok)
            Return True
        End If
        Return False
    End Function
End Class
