' Stand-in for SQL Server speaking TDS over PostgreSQL: TCP listener and one TDS conversation per client.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class TdsServer
    Private ReadOnly port As Integer
    Private ReadOnly pgConn As String
    Private ReadOnly cat As New Catalog()
    Private spidCounter As Integer = 50

    Public Sub New(port As Integer, pgConnString As String)
        Me.port = port
        pgConn = pgConnString
    End Sub

    Public Sub Run()
        Using conn As New Npgsql.NpgsqlConnection(pgConn)
            conn.Open()
            Using cmd As New Npgsql.NpgsqlCommand(Catalog.Bootstrap, conn)
                cmd.ExecuteNonQuery()
            End Using
            conn.ReloadTypes()
            cat.Load(conn)
        End Using
        Npgsql.NpgsqlConnection.ClearAllPools()
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Log("listening on 127.0.0.1:" & port & ", PostgreSQL: " & HidePassword(pgConn))
        While True
            Dim client = listener.AcceptTcpClient()
            Dim spid = Interlocked.Increment(spidCounter)
            Dim t As New Thread(Sub() RunConnection(client, spid)) With {.IsBackground = True}
            t.Start()
        End While
    End Sub

    Private Sub RunConnection(client As TcpClient, spid As Integer)
        Try
            Using client
                client.NoDelay = True
                Dim c As New TdsConnection(client.GetStream(), pgConn, cat, spid)
                c.Serve()
            End Using
        Catch ex As Exception
            Log("connection " & spid & " ended: " & ex.Message)
        End Try
    End Sub

    Public Shared Sub Log(msg As String)
        Console.WriteLine(Date.Now.ToString("HH:mm:ss.fff") & " " & msg)
    End Sub

    Private Shared Function HidePassword(s As String) As String
        Return Text.RegularExpressions.Regex.Replace(s, "(?i)(password|pwd)=[^;]*", "$1=***")
    End Function
End Class

''' <summary>One client: pre-login, login, then batches, RPCs and transaction-manager requests.</summary>
Public Class TdsConnection
    Private ReadOnly net As Stream
    Private ReadOnly pgConn As String
    Private ReadOnly cat As Catalog
    Private ReadOnly spid As Integer
    Private session As SqlSession
    Private packetSize As Integer = 4096
    Private tdsVersion As UInteger = &H74000004UI
    Private packetId As Integer

    Public Sub New(net As Stream, pgConn As String, cat As Catalog, spid As Integer)
        Me.net = net
        Me.pgConn = pgConn
        Me.cat = cat
        Me.spid = spid
    End Sub

    Public Sub Serve()
        Try
            While True
                Dim msg = ReadMessage()
                If msg Is Nothing Then Exit While
                Dim type = msg.Item1, status = msg.Item2, data = msg.Item3
                If session IsNot Nothing AndAlso (status And &H18) <> 0 AndAlso (type = 1 OrElse type = 3 OrElse type = 14) Then
                    session.Reset((status And &H10) <> 0)
                End If
                Select Case type
                    Case 18 : PreLogin(data)
                    Case 16 : If Not Login(data) Then Exit While
                    Case 1 : Batch(data)
                    Case 3 : Rpc(data)
                    Case 14 : TransactionManager(data)
                    Case 6
                        Dim o As New TdsOut()
                        WriteDone(o, &HFD, &H20, 0, 0)
                        Send(o)
                    ' Every other packet type, including bulk load (type 7), ends the connection
                    ' here, whereas SQL Server accepts bulk load data after login.
                    Case Else
                        TdsServer.Log("connection " & spid & ": unsupported packet type " & type)
                        Exit While
                End Select
            End While
        Finally
            If session IsNot Nothing Then session.Dispose()
        End Try
    End Sub

    ' ------------------------------------------------------------------ packets

    Private Function ReadExact(n As Integer) As Byte()
        Dim buf(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim r = net.Read(buf, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return buf
    End Function

    Private Function ReadMessage() As Tuple(Of Integer, Integer, Byte())
        Dim ms As New MemoryStream()
        Dim type = -1, firstStatus = 0
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            If type < 0 Then type = h(0) : firstStatus = h(1)
            Dim len = (CInt(h(2)) << 8) Or h(3)
            If len < 8 Then Return Nothing
            If len > 8 Then
                Dim body = ReadExact(len - 8)
                If body Is Nothing Then Return Nothing
                ms.Write(body, 0, body.Length)
            End If
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return Tuple.Create(type, firstStatus, ms.ToArray())
    End Function

    Private Sub Send(o As TdsOut, Optional type As Integer = 4)
        Dim data = o.ToArray()
        Dim max = packetSize - 8
        Dim pos = 0
        Do
            Dim n = Math.Min(max, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim pkt(n + 7) As Byte
            pkt(0) = CByte(type)
            pkt(1) = CByte(If(last, 1, 0))
            pkt(2) = CByte((n + 8) >> 8)
            pkt(3) = CByte((n + 8) And &HFF)
            pkt(4) = CByte(spid >> 8)
            pkt(5) = CByte(spid And &HFF)
            packetId = (packetId + 1) And &HFF
            pkt(6) = CByte(packetId)
            pkt(7) = 0
            Array.Copy(data, pos, pkt, 8, n)
            net.Write(pkt, 0, pkt.Length)
            pos += n
            If last Then Exit Do
        Loop
        net.Flush()
    End Sub

    ' ------------------------------------------------------------------ pre-login and login

    Private Sub PreLogin(data As Byte())
        ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS (off)
        Dim opts As New List(Of Tuple(Of Integer, Byte()))
        opts.Add(Tuple.Create(0, New Byte() {14, 0, &HF, &HA0, 0, 0}))
        opts.Add(Tuple.Create(1, New Byte() {2}))
        opts.Add(Tuple.Create(2, New Byte() {0}))
        opts.Add(Tuple.Create(3, New Byte() {}))
        opts.Add(Tuple.Create(4, New Byte() {0}))
        Dim o As New TdsOut()
        Dim offset = opts.Count * 5 + 1
        For Each op In opts
            o.U8(op.Item1) : o.U16BE(offset) : o.U16BE(op.Item2.Length)
            offset += op.Item2.Length
        Next
        o.U8(&HFF)
        For Each op In opts
            o.Bytes(op.Item2)
        Next
        Send(o)
    End Sub

    Private Function Login(data As Byte()) As Boolean
        Dim r As New TdsIn(data)
        r.I32()                                   ' length
        tdsVersion = r.U32()
        Dim reqPacket = r.I32()
        Dim fld = Function(offPos As Integer) As String
                      Dim off = BitConverter.ToUInt16(data, offPos)
                      Dim cnt = BitConverter.ToUInt16(data, offPos + 2)
                      If cnt = 0 OrElse off + cnt * 2 > data.Length Then Return ""
                      Return Text.Encoding.Unicode.GetString(data, off, cnt * 2)
                  End Function
        Dim user = fld(40)
        Dim appName = fld(48)
        Dim database = fld(68)
        Dim o As New TdsOut()
        ' One login, as the settings use it: sa with the password syvato. The password comes with each
        ' byte's halves swapped and XORed with A5.
        Dim sifre = data.Skip(BitConverter.ToUInt16(data, 44)).Take(BitConverter.ToUInt16(data, 46) * 2).Select(Function(b) CByte((((b Xor &HA5) << 4) Or ((b Xor &HA5) >> 4)) And &HFF)).ToArray()
        If Not user.Equals("sa", StringComparison.OrdinalIgnoreCase) OrElse Text.Encoding.Unicode.GetString(sifre) <> "syvato" Then
            WriteError(o, 18456, 14, "Login failed for user '" & user & "'.")
            WriteDone(o, &HFD, 2, 0, 0)
            Send(o)
            Return False
        End If
        Try
            session = New SqlSession(pgConn, cat)
            session.SupportsDate = (tdsVersion >= &H73000000UI)
            session.UseAtLogin(database)
        Catch ex As Exception
            Dim num = If(TypeOf ex Is TdsSqlException, DirectCast(ex, TdsSqlException).Number, 4060)
            WriteError(o, num, 14, "Login failed (SQL Server stand-in): " & ex.Message)
            WriteDone(o, &HFD, 2, 0, 0)
            Send(o)
            Return False
        End Try
        If reqPacket >= 512 AndAlso reqPacket <= 32767 Then packetSize = reqPacket
        TdsServer.Log("connection " & spid & ": login user=" & user & " app=" & appName & " database=" & session.CurrentDb & " tds=0x" & tdsVersion.ToString("X8"))
        WriteEnvString(o, 1, session.CurrentDb, "master")
        ' SQL collation
        o.U8(&HE3) : o.U16(1 + 1 + 5 + 1) : o.U8(7) : o.U8(5) : o.Bytes(Collation) : o.U8(0)
        ' The language is always reported as us_english, without regard to the login's default
        ' language, which SQL Server would report instead.
        WriteEnvString(o, 2, "us_english", "")
        ' LOGINACK
        Dim prog = "Microsoft SQL Server"
        o.U8(&HAD)
        o.U16(1 + 4 + 1 + prog.Length * 2 + 4)
        o.U8(1)
        Dim v = If(tdsVersion >= &H74000000UI, &H74000004UI, If(tdsVersion >= &H73000000UI, &H730B0003UI, &H72090002UI))
        o.U8(CInt(v >> 24)) : o.U8(CInt((v >> 16) And &HFF)) : o.U8(CInt((v >> 8) And &HFF)) : o.U8(CInt(v And &HFF))
        o.BVarChar(prog)
        o.U8(14) : o.U8(0) : o.U8(&HF) : o.U8(&HA0)
        WriteEnvString(o, 4, packetSize.ToString(), "4096")
        WriteDone(o, &HFD, 0, 0, 0)
        Send(o)
        Return True
    End Function

    ' ------------------------------------------------------------------ requests

    Private Sub Batch(data As Byte())
        Dim r As New TdsIn(data)
        r.SkipAllHeaders()
        Dim sql = r.Ucs2(r.Remaining \ 2)
        Dim o As New TdsOut()
        Dim sink As New TokenSink(o, False)
        Try
            session.ExecuteBatch(sql, Nothing, sink)
            WriteDone(o, &HFD, 0, 0, 0)
        Catch ex As Exception
            ReportError(o, ex, sql)
            WriteDone(o, &HFD, 2, 0, 0)
        End Try
        Send(o)
    End Sub

    Private Sub Rpc(data As Byte())
        Dim r As New TdsIn(data)
        r.SkipAllHeaders()
        Dim o As New TdsOut()
        While r.Remaining > 0
            Dim nameLen = r.U16()
            Dim procName As String
            If nameLen = &HFFFF Then
                Dim id = r.U16()
                ' Only procedure ID 10 is mapped to a name. The other well-known IDs that SQL
                ' Server accepts, such as those for sp_prepare, sp_execute and sp_prepexec, become
                ' a name starting with "#" and fail below.
                procName = If(id = 10, "sp_executesql", "#" & id)
            Else
                procName = r.Ucs2(nameLen)
            End If
            r.U16() ' option flags
            Dim ps As New List(Of ParamValue)
            Dim readError As Exception = Nothing
            Try
                While r.Remaining > 0 AndAlso r.Data(r.Pos) <> &HFF AndAlso r.Data(r.Pos) <> &H80
                    Dim name = r.BVarChar()
                    ' Parameter status flags, including the by-reference (output) flag, are
                    ' discarded. As a result no RETURNVALUE tokens are sent back, unlike SQL
                    ' Server, which returns output parameter values that way.
                    r.U8() ' status flags
                    Dim p = ReadParamValue(r)
                    p.Name = name
                    ps.Add(p)
                End While
            Catch ex As Exception
                readError = ex
                r.Pos = r.Data.Length
            End Try
            If r.Remaining > 0 Then r.U8() ' batch separator
            Dim sink As New TokenSink(o, True)
            Dim status = 0
            Try
                If readError IsNot Nothing Then Throw readError
                Dim pn = procName.ToLowerInvariant().Replace("[", "").Replace("]", "")
                If pn.EndsWith("sp_executesql") Then
                    If ps.Count = 0 OrElse ps(0).Value Is Nothing Then Throw New TdsSqlException(8144, "Procedure sp_executesql needs a statement.")
                    ' The second parameter, the parameter declaration string, is skipped without
                    ' being parsed. The values are therefore never checked against declared names
                    ' or types, as SQL Server checks them.
                    session.ExecuteBatch(Convert.ToString(ps(0).Value), ps.Skip(2).ToList(), sink)
                Else
                    ' plain procedure call: EXEC name @p = value, ...
                    Dim args = String.Join(", ", ps.Select(Function(p) If(String.IsNullOrEmpty(p.Name), "", p.Name & " = ") & SqlSession.Literal(p.Value, p.SqlType)))
                    ' Any named procedure, including the system procedures SQL Server provides,
                    ' ends in error 2812 here.
                    Throw New TdsSqlException(2812, "Could not find stored procedure '" & procName & "'. (SQL Server stand-in has no stored procedures; call was: EXEC " & procName & " " & args & ")")
                End If
            Catch ex As Exception
                ReportError(o, ex, procName)
                WriteDone(o, &HFF, 2 Or 1, 0, 0)
                status = 2
            End Try
            o.U8(&H79) : o.I32(If(status = 0, 0, -6))
            WriteDone(o, &HFE, status Or If(r.Remaining > 0, 1, 0), 0, 0)
        End While
        Send(o)
    End Sub

    Private Sub TransactionManager(data As Byte())
        Dim r As New TdsIn(data)
        r.SkipAllHeaders()
        Dim req = r.U16()
        Dim o As New TdsOut()
        Try
            Select Case req
                Case 5 ' begin
                    If r.Remaining > 0 Then r.U8()
                    Dim id = session.BeginTran()
                    WriteTranEnv(o, 8, id)
                Case 7, 8 ' commit, rollback
                    Dim name = If(r.Remaining > 0, r.BVarChar(), "")
                    Dim flags = If(r.Remaining > 0, r.U8(), 0)
                    Dim id = session.TransactionId
                    If req = 7 Then
                        session.CommitTran()
                        WriteTranEnv(o, 9, id)
                    ElseIf name <> "" Then
                        session.RollbackTran(name)
                    Else
                        session.RollbackTran()
                        WriteTranEnv(o, 10, id)
                    End If
                    If (flags And 1) <> 0 Then
                        Dim nid = session.BeginTran()
                        WriteTranEnv(o, 8, nid)
                    End If
                Case 9 ' save
                    session.SaveTran(r.BVarChar())
                ' Requests other than begin, commit, rollback and save, such as
                ' distributed-transaction propagation or promotion, fail here, while SQL Server
                ' supports them.
                Case Else
                    Throw New TdsSqlException(50000, "Transaction manager request " & req & " is not supported by the SQL Server stand-in.")
            End Select
            WriteDone(o, &HFD, 0, 0, 0)
        Catch ex As Exception
            ReportError(o, ex, "transaction request")
            WriteDone(o, &HFD, 2, 0, 0)
        End Try
        Send(o)
    End Sub

    Private Sub ReportError(o As TdsOut, ex As Exception, what As String)
        Dim te = TryCast(ex, TdsSqlException)
        If te Is Nothing Then
            TdsServer.Log("connection " & spid & ": internal error on " & Translator.Shorten(what) & ": " & ex.ToString())
            te = New TdsSqlException(50000, "SQL Server stand-in error: " & ex.Message)
        Else
            TdsServer.Log("connection " & spid & ": error " & te.Number & ": " & te.Message)
        End If
        WriteError(o, te.Number, te.Severity, te.Message)
    End Sub

    ' ------------------------------------------------------------------ tokens

    Public Shared Sub WriteDone(o As TdsOut, token As Integer, status As Integer, curCmd As Integer, count As Long)
        o.U8(token) : o.U16(status) : o.U16(curCmd) : o.I64(count)
    End Sub

    Public Shared Sub WriteError(o As TdsOut, number As Integer, severity As Integer, message As String, Optional token As Integer = &HAA)
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        ' The server name is fixed, the procedure name is empty and the line number is always 1,
        ' whereas SQL Server reports its own name and the failing procedure and line.
        Dim server = "localhost"
        o.U8(token)
        o.U16(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4)
        o.I32(number) : o.U8(1) : o.U8(severity)
        o.UsVarChar(message)
        o.BVarChar(server)
        o.BVarChar("")
        o.I32(1)
    End Sub

    Public Shared Sub WriteEnvString(o As TdsOut, type As Integer, newValue As String, oldValue As String)
        o.U8(&HE3)
        o.U16(1 + 1 + newValue.Length * 2 + 1 + oldValue.Length * 2)
        o.U8(type)
        o.BVarChar(newValue)
        o.BVarChar(oldValue)
    End Sub

    Public Shared Sub WriteTranEnv(o As TdsOut, type As Integer, id As Long)
        o.U8(&HE3)
        o.U16(1 + 1 + 8 + 1)
        o.U8(type)
        If type = 8 Then
            o.U8(8) : o.I64(id) : o.U8(0)
        Else
            o.U8(0) : o.U8(8) : o.I64(id)
        End If
    End Sub
End Class

''' <summary>Turns what a session produces into TDS tokens (DONE in batches, DONEINPROC inside sp_executesql).</summary>
Public Class TokenSink
    Implements IResultSink
    Private ReadOnly o As TdsOut
    Private ReadOnly inProc As Boolean

    Public Sub New(o As TdsOut, inProc As Boolean)
        Me.o = o
        Me.inProc = inProc
    End Sub

    Public Sub Rows(cols As List(Of ResultColumn), rows As List(Of Object())) Implements IResultSink.Rows
        WriteColMetadata(o, cols)
        For Each row In rows
            WriteRow(o, cols, row)
        Next
    End Sub

    Public Sub Done(curCmd As Integer, count As Long, hasCount As Boolean) Implements IResultSink.Done
        TdsConnection.WriteDone(o, If(inProc, &HFF, &HFD), 1 Or If(hasCount, &H10, 0), curCmd, count)
    End Sub

    Public Sub DatabaseChanged(newDb As String, oldDb As String) Implements IResultSink.DatabaseChanged
        TdsConnection.WriteEnvString(o, 1, newDb, oldDb)
        TdsConnection.WriteError(o, 5701, 0, "Changed database context to '" & newDb & "'.", &HAB)
    End Sub

    Public Sub TransactionChanged(began As Boolean, descriptor As Long) Implements IResultSink.TransactionChanged
        TdsConnection.WriteTranEnv(o, If(began, 8, 9), descriptor)
    End Sub

    Public Sub Info(message As String) Implements IResultSink.Info
        TdsConnection.WriteError(o, 0, 0, message, &HAB)
    End Sub
End Class
