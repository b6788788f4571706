' Stand-in for SQL Server speaking TDS over PostgreSQL: one client session; runs T-SQL batches on PostgreSQL.
Imports System.Globalization
Imports Npgsql

''' <summary>Receives what a batch produces, in order (the TDS layer turns it into tokens).</summary>
Public Interface IResultSink
    Sub Rows(cols As List(Of ResultColumn), rows As List(Of Object()))
    Sub Done(curCmd As Integer, count As Long, hasCount As Boolean)
    Sub DatabaseChanged(newDb As String, oldDb As String)
    Sub TransactionChanged(began As Boolean, descriptor As Long)
    Sub Info(message As String)
End Interface

Public Class VarSlot
    Public TsqlType As String
    Public Value As Object
End Class

Partial Public Class SqlSession
    Implements ITranslateContext, IDisposable

    Public Const CmdSelect As Integer = &HC1
    Public Const CmdInsert As Integer = &HC3
    Public Const CmdDelete As Integer = &HC4
    Public Const CmdUpdate As Integer = &HC5

    Private ReadOnly pg As NpgsqlConnection
    Private ReadOnly catalogRef As Catalog
    Private db As String
    Private ReadOnly vars As New Dictionary(Of String, VarSlot)(StringComparer.OrdinalIgnoreCase)
    Private params As New Dictionary(Of String, ParamValue)(StringComparer.OrdinalIgnoreCase)
    Private lastIdentity As Object
    Private lastRowCount As Long
    Private tranDepth As Integer
    Private tranId As Long
    Private Shared tranCounter As Long
    Public SupportsDate As Boolean = True
    Public LoginDb As String

    Public Sub New(pgConnString As String, cat As Catalog)
        catalogRef = cat
        pg = New NpgsqlConnection(pgConnString)
        pg.Open()
    End Sub

    Public ReadOnly Property CurrentDb As String Implements ITranslateContext.CurrentDb
        Get
            Return db
        End Get
    End Property

    Public ReadOnly Property Cat As Catalog Implements ITranslateContext.Cat
        Get
            Return catalogRef
        End Get
    End Property

    Public ReadOnly Property InTransaction As Boolean
        Get
            Return tranDepth > 0
        End Get
    End Property

    Public ReadOnly Property TransactionId As Long
        Get
            Return tranId
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            pg.Dispose()
        Catch
        End Try
    End Sub

    ' ------------------------------------------------------------------ database selection

    ''' <summary>Selects the database at login; a missing one is created (the stand-in starts empty).</summary>
    Public Sub UseAtLogin(name As String)
        If String.IsNullOrEmpty(name) Then name = "master"
        ' A database named at login that does not exist is created here and then selected, while
        ' SQL Server refuses such a login with error 4060 and creates nothing.
        If catalogRef.DatabaseSpelling(name) Is Nothing Then CreateDatabase(name)
        SwitchTo(catalogRef.DatabaseSpelling(name))
        LoginDb = db
    End Sub

    Private Sub SwitchTo(name As String)
        PgExec("SET search_path TO " & Translator.SchemaOf(name) & ", public")
        db = name
    End Sub

    Private Sub CreateDatabase(name As String)
        If catalogRef.DatabaseSpelling(name) IsNot Nothing Then
            Throw New TdsSqlException(1801, "Database '" & name & "' already exists. Choose a different database name.")
        End If
        PgExec("CREATE SCHEMA IF NOT EXISTS " & Translator.SchemaOf(name) & "; INSERT INTO public.tds_databases(name) VALUES (" & Tok.Quote(name) & ") ON CONFLICT DO NOTHING")
        catalogRef.AddDatabase(name)
    End Sub

    ''' <summary>sp_reset_connection: back to the login database, no variables, no open transaction.</summary>
    Public Sub Reset(keepTransaction As Boolean)
        vars.Clear()
        If Not keepTransaction AndAlso tranDepth > 0 Then
            Try
                PgExec("ROLLBACK")
            Catch
            End Try
            tranDepth = 0
            catalogRef.Load(pg)
        End If
        If LoginDb IsNot Nothing AndAlso db <> LoginDb Then SwitchTo(LoginDb)
    End Sub

    ' ------------------------------------------------------------------ transactions

    Public Function BeginTran() As Long
        If tranDepth = 0 Then
            PgExec("BEGIN")
            tranId = Threading.Interlocked.Increment(tranCounter)
        End If
        tranDepth += 1
        Return tranId
    End Function

    Public Sub CommitTran()
        If tranDepth = 0 Then Throw New TdsSqlException(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        tranDepth -= 1
        If tranDepth = 0 Then PgExec("COMMIT")
    End Sub

    Public Sub RollbackTran(Optional savepoint As String = Nothing)
        If tranDepth = 0 Then Throw New TdsSqlException(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        If Not String.IsNullOrEmpty(savepoint) Then
            PgExec("ROLLBACK TO SAVEPOINT " & QuoteName(savepoint))
            Return
        End If
        tranDepth = 0
        PgExec("ROLLBACK")
        catalogRef.Load(pg)
    End Sub

    Public Sub SaveTran(name As String)
        If tranDepth = 0 Then Throw New TdsSqlException(628, "Cannot issue SAVE TRANSACTION when there is no active transaction.")
        PgExec("SAVEPOINT " & QuoteName(name))
    End Sub

    Private Shared Function QuoteName(s As String) As String
        Return """" & s.ToLowerInvariant().Replace("""", "") & """"
    End Function

    ' ------------------------------------------------------------------ variables

    Public Function VariableLiteral(name As String) As String Implements ITranslateContext.VariableLiteral
        Select Case name.ToUpperInvariant()
            Case "@@IDENTITY" : Return ScopeIdentityLiteral()
            Case "@@ROWCOUNT" : Return lastRowCount.ToString(CultureInfo.InvariantCulture)
            Case "@@TRANCOUNT" : Return tranDepth.ToString(CultureInfo.InvariantCulture)
            ' @@ERROR is fixed at 0 in this stub, while SQL Server gives the number of the error
            ' raised by the previous statement; failures here surface only as the exception thrown
            ' by RunPg.
            Case "@@ERROR" : Return "0"
            ' @@SPID is fixed at 51 for every session, whereas SQL Server reports each
            ' connection's own session id.
            Case "@@SPID" : Return "51"
            Case "@@VERSION" : Return "'Microsoft SQL Server 2017 (stand-in over PostgreSQL)'"
            ' @@SERVERNAME is fixed at 'localhost' instead of the name of the running server.
            Case "@@SERVERNAME" : Return "'localhost'"
        End Select
        Dim v As VarSlot = Nothing
        If vars.TryGetValue(name, v) Then Return Literal(v.Value, v.TsqlType)
        Dim p As ParamValue = Nothing
        If params.TryGetValue(name, p) Then Return Literal(p.Value, p.SqlType)
        Return Nothing
    End Function

    Public Function ScopeIdentityLiteral() As String Implements ITranslateContext.ScopeIdentityLiteral
        If lastIdentity Is Nothing Then Return "CAST(NULL AS numeric(38,0))"
        Return "CAST(" & Convert.ToString(lastIdentity, CultureInfo.InvariantCulture) & " AS numeric(38,0))"
    End Function

    ''' <summary>A PostgreSQL literal for a value: strings stay untyped so that they convert like T-SQL literals.</summary>
    Public Shared Function Literal(v As Object, tsqlType As String) As String
        If v Is Nothing OrElse TypeOf v Is DBNull Then
            Dim pgt = Translator.PgType(If(tsqlType, "nvarchar"), True)
            If pgt Is Nothing OrElse pgt.StartsWith("varchar") OrElse pgt = "text" Then Return "NULL"
            Return "CAST(NULL AS " & pgt & ")"
        End If
        Dim inv = CultureInfo.InvariantCulture
        Select Case True
            Case TypeOf v Is String : Return Tok.Quote(DirectCast(v, String))
            Case TypeOf v Is Boolean : Return If(DirectCast(v, Boolean), "TRUE", "FALSE")
            Case TypeOf v Is Byte, TypeOf v Is Short, TypeOf v Is Integer, TypeOf v Is Long
                Dim s = Convert.ToString(v, inv)
                Return If(s.StartsWith("-"), "(" & s & ")", s)
            Case TypeOf v Is Decimal
                Dim s = DirectCast(v, Decimal).ToString(inv)
                Return If(s.StartsWith("-"), "(" & s & ")", s)
            Case TypeOf v Is Double, TypeOf v Is Single
                Return "CAST('" & Convert.ToDouble(v).ToString("R", inv) & "' AS double precision)"
            Case TypeOf v Is Date
                Dim d = DirectCast(v, Date)
                If tsqlType IsNot Nothing AndAlso tsqlType.ToLowerInvariant() = "date" Then Return "DATE '" & d.ToString("yyyy-MM-dd", inv) & "'"
                Return "TIMESTAMP '" & d.ToString("yyyy-MM-dd HH:mm:ss.ffffff", inv) & "'"
            Case TypeOf v Is DateOnly : Return "DATE '" & DirectCast(v, DateOnly).ToString("yyyy-MM-dd", inv) & "'"
            Case TypeOf v Is TimeSpan : Return "TIME '" & DirectCast(v, TimeSpan).ToString("c", inv) & "'"
            Case TypeOf v Is Guid : Return Tok.Quote(v.ToString())
            Case TypeOf v Is Byte() : Return "decode('" & Convert.ToHexString(DirectCast(v, Byte())) & "','hex')"
            Case Else : Return Tok.Quote(Convert.ToString(v, inv))
        End Select
    End Function

    ' ------------------------------------------------------------------ batches

    Public Sub ExecuteBatch(sql As String, batchParams As List(Of ParamValue), sink As IResultSink)
        params = New Dictionary(Of String, ParamValue)(StringComparer.OrdinalIgnoreCase)
        If batchParams IsNot Nothing Then
            For Each p In batchParams
                If Not String.IsNullOrEmpty(p.Name) Then params(If(p.Name.StartsWith("@"), p.Name, "@" & p.Name)) = p
            Next
        End If
        Dim stmts = SplitStatements(Tokenize(sql))
        Dim i = 0
        While i < stmts.Count
            i = RunUnit(stmts, i, sink, True)
        End While
    End Sub

    ''' <summary>Runs (or skips) one statement, BEGIN..END block or IF..ELSE; returns the next index.</summary>
    Private Function RunUnit(stmts As List(Of List(Of Tok)), i As Integer, sink As IResultSink, run As Boolean) As Integer
        Dim s = stmts(i)
        If s(0).IsWord("BEGIN") AndAlso s.Count = 1 Then
            i += 1
            While i < stmts.Count AndAlso Not (stmts(i).Count = 1 AndAlso stmts(i)(0).IsWord("END"))
                i = RunUnit(stmts, i, sink, run)
            End While
            Return i + 1
        End If
        If s(0).IsWord("IF") Then
            Dim cond = False
            If run Then cond = EvalCondition(s.GetRange(1, s.Count - 1), s)
            Dim nx = i + 1
            If nx >= stmts.Count Then Return nx
            nx = RunUnit(stmts, nx, sink, run AndAlso cond)
            If nx < stmts.Count AndAlso stmts(nx).Count >= 1 AndAlso stmts(nx)(0).IsWord("ELSE") Then
                If stmts(nx).Count > 1 Then
                    ' ELSE glued to its statement
                    Dim rest = stmts(nx).GetRange(1, stmts(nx).Count - 1)
                    If run AndAlso Not cond Then RunStatement(rest, sink)
                    Return nx + 1
                End If
                nx = RunUnit(stmts, nx + 1, sink, run AndAlso Not cond)
            End If
            Return nx
        End If
        If run Then RunStatement(s, sink)
        Return i + 1
    End Function

    Private Function EvalCondition(cond As List(Of Tok), stmt As List(Of Tok)) As Boolean
        Dim tr As New Translator(Me)
        Dim sql = "SELECT CASE WHEN " & tr.Translate(cond) & " THEN 1 ELSE 0 END"
        Dim r = RunPg(sql, stmt, False)
        Return r.Rows.Count > 0 AndAlso Convert.ToInt32(r.Rows(0)(0)) = 1
    End Function

    Private Sub RunStatement(s As List(Of Tok), sink As IResultSink)
        Dim tr As New Translator(Me)
        Dim first = s(0)
        Dim w = If(first.Kind = TK.Ident, first.Value.ToUpperInvariant(), "")
        Select Case w
            Case "SELECT"
                If s.Count > 2 AndAlso s(1).Kind = TK.Var AndAlso s(2).IsOp("=") Then
                    AssignSelect(s)
                    Return
                End If
                Dim r = RunPg(tr.Translate(s, True), s, True)
                SendResult(r, sink, CmdSelect)
            Case "WITH"
                Dim r = RunPg(tr.Translate(s), s, True)
                SendResult(r, sink, CmdSelect)
            Case "INSERT"
                RunInsert(s, tr, sink)
            Case "UPDATE"
                Dim r = RunPg(tr.Translate(s), s, False)
                lastRowCount = r.Affected
                sink.Done(CmdUpdate, r.Affected, True)
            Case "DELETE"
                Dim body = s
                If s.Count > 1 AndAlso Not s(1).IsWord("FROM") Then
                    body = New List(Of Tok)(s)
                    body.Insert(1, New Tok(TK.Ident, "FROM"))
                End If
                Dim r = RunPg(tr.Translate(body), s, False)
                lastRowCount = r.Affected
                sink.Done(CmdDelete, r.Affected, True)
            Case "TRUNCATE"
                RunPg(tr.Translate(s), s, False)
                sink.Done(0, 0, False)
            Case "DECLARE"
                DeclareStatement(s)
            Case "SET"
                SetStatement(s)
            Case "USE"
                If s.Count < 2 Then Throw Translator.Untranslatable("USE", s)
                Dim name = s(1).Value
                Dim spelled = catalogRef.DatabaseSpelling(name)
                If spelled Is Nothing Then Throw New TdsSqlException(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
                Dim old = db
                SwitchTo(spelled)
                sink.DatabaseChanged(spelled, old)
            Case "CREATE", "ALTER", "DROP"
                RunDdl(s)
                sink.Done(0, 0, False)
            Case "BEGIN"
                If s.Count >= 2 AndAlso s(1).IsWord("TRAN", "TRANSACTION") Then
                    Dim was = tranDepth
                    Dim id = BeginTran()
                    If was = 0 Then sink.TransactionChanged(True, id)
                    Return
                End If
                ' TRY and CATCH blocks, which SQL Server runs, are rejected as untranslatable
                ' here.
                If s.Count >= 2 AndAlso s(1).IsWord("TRY", "CATCH") Then Throw Translator.Untranslatable("BEGIN " & s(1).Value.ToUpperInvariant(), s)
                Throw Translator.Untranslatable("BEGIN", s)
            Case "COMMIT"
                Dim id = tranId
                CommitTran()
                If tranDepth = 0 Then sink.TransactionChanged(False, id)
            Case "ROLLBACK"
                Dim id = tranId
                Dim sp = If(s.Count >= 3 AndAlso s(1).IsWord("TRAN", "TRANSACTION"), s(2).Value, Nothing)
                RollbackTran(sp)
                If tranDepth = 0 Then sink.TransactionChanged(False, id)
            Case "SAVE"
                If s.Count >= 3 Then SaveTran(s(2).Value)
            Case "PRINT"
                Dim r = RunPg("SELECT CAST((" & tr.Translate(s.GetRange(1, s.Count - 1)) & ") AS text)", s, True)
                If r.Rows.Count > 0 Then sink.Info(Convert.ToString(r.Rows(0)(0)))
            Case "GO", "END", "ELSE"
                ' GO is a client-side separator; stray END/ELSE are ignored
            Case "RETURN"
                ' RETURN is rejected here, although SQL Server accepts it to leave a batch early.
                Throw Translator.Untranslatable("RETURN", s)
            Case Else
                If first.Kind = TK.LParen Then
                    Dim r = RunPg(tr.Translate(s), s, True)
                    SendResult(r, sink, CmdSelect)
                    Return
                End If
                Throw Translator.Untranslatable("the statement '" & first.Orig & "'", s)
        End Select
    End Sub

    Private Sub SendResult(r As PgResult, sink As IResultSink, cmd As Integer)
        If r.Columns IsNot Nothing Then
            sink.Rows(r.Columns, r.Rows)
            lastRowCount = r.Rows.Count
            sink.Done(cmd, r.Rows.Count, True)
        Else
            lastRowCount = r.Affected
            sink.Done(cmd, Math.Max(0, r.Affected), r.Affected >= 0)
        End If
    End Sub

    ' ------------------------------------------------------------------ INSERT

    Private Sub RunInsert(s As List(Of Tok), tr As Translator, sink As IResultSink)
        Dim toks = New List(Of Tok)(s)
        Dim k = 1
        If k < toks.Count AndAlso toks(k).IsWord("INTO") Then k += 1
        ' table name chain
        Dim parts As New List(Of String)
        k = ReadNameChain(toks, k, parts)
        If parts.Count = 0 Then Throw Translator.Untranslatable("INSERT", s)
        Dim tblDb = db
        If parts.Count >= 3 Then tblDb = parts(parts.Count - 3)
        If parts.Count = 3 AndAlso tblDb = "" Then tblDb = db
        Dim table = catalogRef.Table(tblDb, parts(parts.Count - 1).ToLowerInvariant())
        Dim targetCols As New List(Of CatColumn)
        Dim hasList = k < toks.Count AndAlso toks(k).Kind = TK.LParen
        If hasList Then
            Dim close = MatchParen(toks, k)
            If table IsNot Nothing Then
                For Each item In SplitTop(toks, k + 1, close - 1)
                    targetCols.Add(If(item.Count > 0, table.Column(item(item.Count - 1).Value.ToLowerInvariant()), Nothing))
                Next
            End If
            k = close + 1
        ElseIf table IsNot Nothing Then
            Dim cols = table.Columns.Where(Function(c) Not c.IsIdentity).OrderBy(Function(c) c.Ordinal).ToList()
            targetCols.AddRange(cols)
            If table.IdentityColumn IsNot Nothing Then
                Dim listToks As New List(Of Tok) From {New Tok(TK.LParen, "(")}
                For Each c In cols
                    If listToks.Count > 1 Then listToks.Add(New Tok(TK.Comma, ","))
                    listToks.Add(New Tok(TK.Ident, c.Lower))
                Next
                listToks.Add(New Tok(TK.RParen, ")"))
                toks.InsertRange(k, listToks)
                k += listToks.Count
            End If
        End If
        ' blank literals into numeric/date columns
        If k < toks.Count AndAlso toks(k).IsWord("VALUES") AndAlso targetCols.Count > 0 Then
            Dim j = k + 1
            While j < toks.Count AndAlso toks(j).Kind = TK.LParen
                Dim close = MatchParen(toks, j)
                Dim items = SplitTop(toks, j + 1, close - 1)
                For c = 0 To Math.Min(items.Count, targetCols.Count) - 1
                    If items(c).Count = 1 AndAlso items(c)(0).Kind = TK.Str AndAlso items(c)(0).Value.Trim() = "" AndAlso targetCols(c) IsNot Nothing Then
                        Dim repl = New Tok(TK.Str, items(c)(0).Text, items(c)(0).Value) With {.Orig = items(c)(0).Orig}
                        Translator.ReplaceBlank(repl, targetCols(c))
                        toks(toks.IndexOf(items(c)(0))) = repl
                    End If
                    If items(c).Count = 1 AndAlso items(c)(0).Kind = TK.Var AndAlso targetCols(c) IsNot Nothing Then
                        Dim lit = VariableLiteral(items(c)(0).Value)
                        If lit = "''" OrElse (lit IsNot Nothing AndAlso lit.StartsWith("'") AndAlso lit.Trim("'"c, " "c) = "") Then
                            Dim repl = Tok.StrTok("")
                            Translator.ReplaceBlank(repl, targetCols(c))
                            toks(toks.IndexOf(items(c)(0))) = repl
                        End If
                    End If
                Next
                j = close + 1
                If j < toks.Count AndAlso toks(j).Kind = TK.Comma Then j += 1
            End While
        End If
        Dim idCol = If(table Is Nothing, Nothing, table.IdentityColumn)
        Dim sql = tr.Translate(toks)
        If idCol IsNot Nothing Then sql &= " RETURNING " & idCol.Lower
        Dim r = RunPg(sql, s, idCol IsNot Nothing)
        Dim count = r.Affected
        If idCol IsNot Nothing Then
            count = r.Rows.Count
            If r.Rows.Count > 0 Then lastIdentity = r.Rows(r.Rows.Count - 1)(0)
        End If
        lastRowCount = count
        sink.Done(CmdInsert, count, True)
    End Sub

    ''' <summary>Reads name(.name)* (with empty parts as in db..T) into parts; returns the index after it.</summary>
    Private Shared Function ReadNameChain(toks As List(Of Tok), k As Integer, parts As List(Of String)) As Integer
        If k >= toks.Count OrElse Not toks(k).IsName Then Return k
        parts.Add(toks(k).Value)
        k += 1
        While k < toks.Count AndAlso toks(k).Kind = TK.Dot
            If k + 1 < toks.Count AndAlso toks(k + 1).IsName Then
                parts.Add(toks(k + 1).Value)
                k += 2
            ElseIf k + 1 < toks.Count AndAlso toks(k + 1).Kind = TK.Dot Then
                parts.Add("")
                k += 1
            Else
                Exit While
            End If
        End While
        Return k
    End Function

    ' ------------------------------------------------------------------ DECLARE / SET / SELECT @v =

    Private Sub DeclareStatement(s As List(Of Tok))
        For Each item In SplitTop(s, 1, s.Count - 1)
            If item.Count < 2 OrElse item(0).Kind <> TK.Var Then Throw Translator.Untranslatable("DECLARE", s)
            Dim k = 1
            If item(k).IsWord("AS") Then k += 1
            ' Table variables and cursors, both valid DECLARE forms in SQL Server, are rejected.
            If item(k).IsWord("TABLE", "CURSOR") Then Throw Translator.Untranslatable("DECLARE ... " & item(k).Value.ToUpperInvariant(), s)
            Dim rt = Translator.ReadType(item, k)
            If Translator.PgType(rt.Item1, True) Is Nothing Then Throw Translator.Untranslatable("type '" & rt.Item1 & "'", s)
            Dim slot As New VarSlot With {.TsqlType = rt.Item1}
            vars(item(0).Value) = slot
            k += rt.Item2
            If k < item.Count AndAlso item(k).IsOp("=") Then
                slot.Value = EvalAs(item.GetRange(k + 1, item.Count - k - 1), rt.Item1, s)
            End If
        Next
    End Sub

    Private Sub SetStatement(s As List(Of Tok))
        ' Any SET followed by an option name is accepted and ignored, so SET NOCOUNT ON does not
        ' suppress the counts passed to sink.Done and SET IDENTITY_INSERT changes nothing, whereas
        ' SQL Server applies both.
        If s.Count >= 2 AndAlso s(1).Kind = TK.Ident Then Return ' SET NOCOUNT ON, SET DATEFORMAT, SET IDENTITY_INSERT ... : session options
        If s.Count < 4 OrElse s(1).Kind <> TK.Var OrElse s(2).Kind <> TK.Op Then Throw Translator.Untranslatable("SET", s)
        Dim slot As VarSlot = Nothing
        If Not vars.TryGetValue(s(1).Value, slot) Then Throw New TdsSqlException(137, "Must declare the scalar variable """ & s(1).Value & """.")
        Dim expr = s.GetRange(3, s.Count - 3)
        Dim op = s(2).Text
        If op.Length = 2 AndAlso op.EndsWith("=") Then
            Dim e As New List(Of Tok) From {s(1), New Tok(TK.Op, op.Substring(0, 1)), New Tok(TK.LParen, "(")}
            e.AddRange(expr)
            e.Add(New Tok(TK.RParen, ")"))
            expr = e
        ElseIf op <> "=" Then
            Throw Translator.Untranslatable("SET", s)
        End If
        slot.Value = EvalAs(expr, slot.TsqlType, s)
    End Sub

    Private Function EvalAs(expr As List(Of Tok), tsqlType As String, stmt As List(Of Tok)) As Object
        Dim tr As New Translator(Me)
        Dim sql As String
        If expr.Count > 0 AndAlso expr(0).IsWord("SELECT") Then
            sql = "SELECT CAST((" & tr.Translate(expr) & ") AS " & Translator.PgType(tsqlType, True) & ")"
        Else
            sql = "SELECT CAST((" & tr.Translate(expr) & ") AS " & Translator.PgType(tsqlType, True) & ")"
        End If
        Dim r = RunPg(sql, stmt, True)
        If r.Rows.Count = 0 Then Return Nothing
        Dim v = r.Rows(0)(0)
        Return If(TypeOf v Is DBNull, Nothing, v)
    End Function

    Private Sub AssignSelect(s As List(Of Tok))
        Dim fromAt = s.Count
        Dim depth = 0
        For k = 1 To s.Count - 1
            If s(k).Kind = TK.LParen Then depth += 1
            If s(k).Kind = TK.RParen Then depth -= 1
            If depth = 0 AndAlso s(k).IsWord("FROM", "WHERE", "GROUP", "ORDER", "HAVING") Then fromAt = k : Exit For
        Next
        Dim targets As New List(Of String)
        Dim q As New List(Of Tok) From {s(0)}
        For Each item In SplitTop(s, 1, fromAt - 1)
            If item.Count < 3 OrElse item(0).Kind <> TK.Var OrElse Not item(1).IsOp("=") Then Throw Translator.Untranslatable("SELECT mixing assignments and columns", s)
            If Not vars.ContainsKey(item(0).Value) Then Throw New TdsSqlException(137, "Must declare the scalar variable """ & item(0).Value & """.")
            targets.Add(item(0).Value)
            If q.Count > 1 Then q.Add(New Tok(TK.Comma, ","))
            q.AddRange(item.GetRange(2, item.Count - 2))
        Next
        q.AddRange(s.GetRange(fromAt, s.Count - fromAt))
        Dim tr As New Translator(Me)
        Dim r = RunPg(tr.Translate(q), s, True)
        If r.Rows.Count = 0 Then Return
        Dim row = r.Rows(r.Rows.Count - 1)
        For k = 0 To targets.Count - 1
            Dim slot = vars(targets(k))
            Dim v = row(k)
            If TypeOf v Is DBNull Then v = Nothing
            If v IsNot Nothing Then
                Dim conv = RunPg("SELECT CAST(" & Literal(v, Nothing) & " AS " & Translator.PgType(slot.TsqlType, True) & ")", s, True)
                v = conv.Rows(0)(0)
                If TypeOf v Is DBNull Then v = Nothing
            End If
            slot.Value = v
        Next
    End Sub

    ' ------------------------------------------------------------------ PostgreSQL execution

    Public Sub PgExec(sql As String)
        Using cmd As New NpgsqlCommand(sql, pg)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Runs one translated statement; inside a transaction a failing statement is undone alone, as in SQL Server.</summary>
    Public Function RunPg(sql As String, orig As List(Of Tok), wantRows As Boolean) As PgResult
        Dim sp = tranDepth > 0
        If sp Then PgExec("SAVEPOINT tds_stmt")
        Try
            Dim r As PgResult
            Using cmd As New NpgsqlCommand(sql, pg)
                cmd.CommandTimeout = 0
                Using rd = cmd.ExecuteReader()
                    r = PgResult.Read(rd, Me, orig)
                End Using
            End Using
            If sp Then PgExec("RELEASE SAVEPOINT tds_stmt")
            Return r
        Catch ex As PostgresException
            If sp Then
                Try
                    PgExec("ROLLBACK TO SAVEPOINT tds_stmt")
                Catch
                End Try
            End If
            Throw MapError(ex, orig, sql)
        End Try
    End Function

    Private Shared Function MapError(ex As PostgresException, orig As List(Of Tok), sql As String) As TdsSqlException
        Dim num = 50000
        Select Case ex.SqlState
            Case "42P01" : num = 208
            Case "42703" : num = 207
            Case "23505" : num = 2627
            Case "23502" : num = 515
            Case "22012" : num = 8134
            Case "22P02", "22007", "22008", "22003" : num = 245
            Case "42601" : num = 102
            Case "21000" : num = 512
            Case "42883" : num = 195
            Case "42P07" : num = 2714
            Case "23503" : num = 547
            Case "22001" : num = 8152
        End Select
        Dim msg = ex.MessageText
        If num = 8134 Then msg = "Divide by zero error encountered."
        If num = 208 OrElse num = 207 Then
            Dim m = System.Text.RegularExpressions.Regex.Match(ex.MessageText, """([^""]+)""")
            If m.Success Then
                Dim name = m.Groups(1).Value
                If name.Contains(".") Then name = name.Substring(name.LastIndexOf("."c) + 1)
                Dim spelled = orig.FirstOrDefault(Function(x) x.IsName AndAlso x.Value.ToLowerInvariant() = name)
                If spelled IsNot Nothing Then name = spelled.Value
                msg = If(num = 208, "Invalid object name '" & name & "'.", "Invalid column name '" & name & "'.")
            End If
        End If
        If num = 512 Then msg = "Subquery returned more than 1 value. This is not permitted when the subquery follows =, !=, <, <= , >, >= or when the subquery is used as an expression."
        Dim text = msg & " [statement: " & Translator.Shorten(JoinOrig(orig)) & "]"
        If Environment.GetEnvironmentVariable("TDS_DEBUG") = "1" Then text &= " [postgresql: " & Translator.Shorten(sql) & "]"
        Return New TdsSqlException(num, text)
    End Function
End Class
