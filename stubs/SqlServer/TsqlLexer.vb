' Stand-in for SQL Server speaking TDS over PostgreSQL: T-SQL tokenizer and batch splitter.
Imports System.Text

Public Enum TK
    Str
    Num
    Ident
    QIdent
    Var
    Op
    LParen
    RParen
    Comma
    Dot
    Semi
    Raw
End Enum

''' <summary>One significant T-SQL token (whitespace and comments are dropped).</summary>
Public Class Tok
    Public Kind As TK
    ''' <summary>Text to emit (PostgreSQL side).</summary>
    Public Text As String
    ''' <summary>String contents, identifier name (without brackets) or variable name.</summary>
    Public Value As String
    ''' <summary>Text as written in the T-SQL batch.</summary>
    Public Orig As String

    Public Sub New(kind As TK, text As String, Optional value As String = Nothing)
        Me.Kind = kind
        Me.Text = text
        Me.Value = If(value, text)
        Orig = text
    End Sub

    ''' <summary>True for a bare word equal to the keyword (case-insensitive).</summary>
    Public Function IsWord(ParamArray words As String()) As Boolean
        If Kind <> TK.Ident Then Return False
        For Each w In words
            If String.Equals(Value, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Public Function IsOp(op As String) As Boolean
        Return Kind = TK.Op AndAlso Text = op
    End Function

    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TK.Ident OrElse Kind = TK.QIdent
        End Get
    End Property

    Public Shared Function RawTok(text As String) As Tok
        Return New Tok(TK.Raw, text)
    End Function

    Public Shared Function StrTok(value As String) As Tok
        Return New Tok(TK.Str, Quote(value), value)
    End Function

    Public Shared Function Quote(value As String) As String
        Return "'" & value.Replace(ChrW(0), "").Replace("'", "''") & "'"
    End Function

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class

Public Module TsqlLexer
    Public Function Tokenize(sql As String) As List(Of Tok)
        Dim toks As New List(Of Tok)
        Dim i = 0
        Dim n = sql.Length
        While i < n
            Dim c = sql(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> ControlChars.Lf
                    i += 1
                End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim depth = 1
                i += 2
                While i < n AndAlso depth > 0
                    If sql(i) = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                        depth += 1 : i += 2
                    ElseIf sql(i) = "*"c AndAlso i + 1 < n AndAlso sql(i + 1) = "/"c Then
                        depth -= 1 : i += 2
                    Else
                        i += 1
                    End If
                End While
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                Dim start = i
                If c <> "'"c Then i += 1
                i += 1
                Dim sb As New StringBuilder()
                Do
                    If i >= n Then Throw New TdsSqlException(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2
                        Else
                            i += 1 : Exit Do
                        End If
                    Else
                        sb.Append(sql(i)) : i += 1
                    End If
                Loop
                Dim t = Tok.StrTok(sb.ToString())
                t.Orig = sql.Substring(start, i - start)
                toks.Add(t)
            ElseIf c = "["c Then
                Dim j = i + 1
                Dim sb As New StringBuilder()
                While j < n
                    If sql(j) = "]"c Then
                        If j + 1 < n AndAlso sql(j + 1) = "]"c Then
                            sb.Append("]"c) : j += 2 : Continue While
                        End If
                        Exit While
                    End If
                    sb.Append(sql(j)) : j += 1
                End While
                Dim t As New Tok(TK.QIdent, sql.Substring(i, Math.Min(j + 1, n) - i), sb.ToString())
                toks.Add(t)
                i = j + 1
            ElseIf c = """"c Then
                Dim j = sql.IndexOf(""""c, i + 1)
                If j < 0 Then j = n
                toks.Add(New Tok(TK.QIdent, sql.Substring(i, Math.Min(j + 1, n) - i), sql.Substring(i + 1, j - i - 1)))
                i = j + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1)) AndAlso (toks.Count = 0 OrElse Not (toks(toks.Count - 1).IsName OrElse toks(toks.Count - 1).Kind = TK.RParen))) Then
                Dim j = i
                If c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                    j = i + 2
                    While j < n AndAlso Uri.IsHexDigit(sql(j))
                        j += 1
                    End While
                    Dim hex = sql.Substring(i + 2, j - i - 2)
                    toks.Add(New Tok(TK.Raw, "decode('" & If(hex.Length Mod 2 = 1, "0", "") & hex & "','hex')"))
                    i = j
                    Continue While
                End If
                While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c)
                    j += 1
                End While
                If j < n AndAlso (sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(sql(j + 1)) OrElse ((sql(j + 1) = "+"c OrElse sql(j + 1) = "-"c) AndAlso j + 2 < n AndAlso Char.IsDigit(sql(j + 2)))) Then
                    j += 2
                    While j < n AndAlso Char.IsDigit(sql(j))
                        j += 1
                    End While
                End If
                toks.Add(New Tok(TK.Num, sql.Substring(i, j - i)))
                i = j
            ElseIf c = "@"c Then
                Dim j = i + 1
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "@"c OrElse sql(j) = "#"c OrElse sql(j) = "$"c)
                    j += 1
                End While
                toks.Add(New Tok(TK.Var, sql.Substring(i, j - i)))
                i = j
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim j = i + 1
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "#"c OrElse sql(j) = "$"c OrElse sql(j) = "@"c)
                    j += 1
                End While
                toks.Add(New Tok(TK.Ident, sql.Substring(i, j - i)))
                i = j
            Else
                Select Case c
                    Case "("c : toks.Add(New Tok(TK.LParen, "("))
                    Case ")"c : toks.Add(New Tok(TK.RParen, ")"))
                    Case ","c : toks.Add(New Tok(TK.Comma, ","))
                    Case "."c : toks.Add(New Tok(TK.Dot, "."))
                    Case ";"c : toks.Add(New Tok(TK.Semi, ";"))
                    ' A $ before a number becomes an operator in this stub rather than a money
                    ' literal, unlike SQL Server.
                    Case Else
                        Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                        ' The compound assignments %=, &=, |= and ^= are split into two operators
                        ' in this stub, while SQL Server reads each as one.
                        If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" OrElse two = "!<" OrElse two = "!>" OrElse
                           two = "+=" OrElse two = "-=" OrElse two = "*=" OrElse two = "/=" OrElse two = "||" Then
                            toks.Add(New Tok(TK.Op, two))
                            i += 2
                            Continue While
                        End If
                        toks.Add(New Tok(TK.Op, c.ToString()))
                End Select
                i += 1
            End If
        End While
        Return toks
    End Function

    ''' <summary>
    ''' GO is split off as a statement in this stub, though SQL Server itself rejects it and only
    ''' client tools read it as a batch separator; statements starting with words not listed, such
    ''' as RAISERROR or FETCH, are not split off unless a semicolon ends the one before, which SQL
    ''' Server does not require.
    ''' </summary>
    Private ReadOnly StartWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "CREATE", "DROP", "ALTER", "USE", "EXEC", "EXECUTE",
        "IF", "ELSE", "BEGIN", "END", "COMMIT", "ROLLBACK", "PRINT", "TRUNCATE", "RETURN", "WITH", "MERGE", "WHILE", "GO", "SAVE"}

    ''' <summary>Splits a batch into statements: on ';' and where a statement keyword starts at parenthesis depth 0
    ''' (T-SQL batches separate statements with line breaks only).</summary>
    Public Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim result As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0
        Dim caseDepth = 0
        For i = 0 To toks.Count - 1
            Dim t = toks(i)
            If t.Kind = TK.Semi AndAlso depth = 0 Then
                If cur.Count > 0 Then result.Add(cur)
                cur = New List(Of Tok)
                caseDepth = 0
                Continue For
            End If
            If t.Kind = TK.LParen Then depth += 1
            If t.Kind = TK.RParen Then depth = Math.Max(0, depth - 1)
            If t.IsWord("CASE") Then caseDepth += 1
            Dim startsNew = False
            If depth = 0 AndAlso t.Kind = TK.Ident AndAlso StartWords.Contains(t.Value) AndAlso cur.Count > 0 Then
                startsNew = IsStatementStart(cur, toks, i, caseDepth)
            End If
            If t.IsWord("END") AndAlso caseDepth > 0 Then caseDepth -= 1
            If startsNew Then
                result.Add(cur)
                cur = New List(Of Tok)
            End If
            cur.Add(t)
            ' BEGIN / END / ELSE (blocks) stand alone as statements
            If depth = 0 AndAlso caseDepth = 0 AndAlso cur.Count = 1 AndAlso t.IsWord("BEGIN", "END", "ELSE") Then
                Dim nextTok = If(i + 1 < toks.Count, toks(i + 1), Nothing)
                If Not (t.IsWord("BEGIN") AndAlso nextTok IsNot Nothing AndAlso nextTok.IsWord("TRAN", "TRANSACTION", "TRY", "CATCH")) AndAlso
                   Not (t.IsWord("END") AndAlso nextTok IsNot Nothing AndAlso nextTok.IsWord("TRY", "CATCH")) Then
                    result.Add(cur)
                    cur = New List(Of Tok)
                End If
            End If
        Next
        If cur.Count > 0 Then result.Add(cur)
        Return result
    End Function

    Private Function IsStatementStart(cur As List(Of Tok), toks As List(Of Tok), i As Integer, caseDepth As Integer) As Boolean
        Dim t = toks(i)
        Dim prev = toks(i - 1)
        Dim first = cur(0)
        Dim w = t.Value.ToUpperInvariant()
        Select Case w
            Case "END", "ELSE"
                Return caseDepth = 0
            Case "SELECT"
                If prev.IsWord("UNION", "ALL", "EXCEPT", "INTERSECT", "AS") OrElse prev.Kind = TK.LParen Then Return False
                If first.IsWord("INSERT") AndAlso Not cur.Any(Function(x) x.IsWord("SELECT", "VALUES")) Then Return False
                If first.IsWord("WITH") Then Return False
                If first.IsWord("CREATE", "ALTER") AndAlso cur.Any(Function(x) x.IsWord("VIEW")) Then Return False
                Return True
            Case "SET"
                If first.IsWord("UPDATE") Then Return False
                If prev.IsWord("ON", "DELETE", "UPDATE") Then Return False
                Return True
            Case "UPDATE", "DELETE", "INSERT"
                If prev.IsWord("ON", "FOR", "AFTER", "INSTEAD", "OF") OrElse prev.Kind = TK.Comma Then Return False
                If first.IsWord("WITH") AndAlso Not cur.Any(Function(x) x.IsWord("SELECT", "INSERT", "UPDATE", "DELETE")) Then Return False
                Return True
            Case "WITH"
                ' table hints WITH(NOLOCK) and options WITH (...) are not statements
                Dim nx = If(i + 1 < toks.Count, toks(i + 1), Nothing)
                If nx Is Nothing OrElse nx.Kind = TK.LParen Then Return False
                If nx.IsWord("TIES", "CHECK", "NOCHECK", "ROLLUP", "CUBE") Then Return False
                Return True
            Case "BEGIN"
                Return True
            Case "COMMIT", "ROLLBACK", "SAVE"
                Return True
            Case Else
                If w = "CREATE" OrElse w = "DROP" OrElse w = "ALTER" Then Return True
                If prev.IsWord("NOT") Then Return False
                Return True
        End Select
    End Function

    ''' <summary>Index of the parenthesis closing the one at index open.</summary>
    Public Function MatchParen(toks As List(Of Tok), open As Integer) As Integer
        Dim depth = 0
        For i = open To toks.Count - 1
            If toks(i).Kind = TK.LParen Then depth += 1
            If toks(i).Kind = TK.RParen Then
                depth -= 1
                If depth = 0 Then Return i
            End If
        Next
        Throw New TdsSqlException(102, "Incorrect syntax: missing ')'.")
    End Function

    ''' <summary>Splits toks(from..to) on commas at depth 0.</summary>
    Public Function SplitTop(toks As List(Of Tok), from As Integer, [to] As Integer) As List(Of List(Of Tok))
        Dim parts As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0
        For i = from To [to]
            Dim t = toks(i)
            If t.Kind = TK.LParen Then depth += 1
            If t.Kind = TK.RParen Then depth -= 1
            If t.Kind = TK.Comma AndAlso depth = 0 Then
                parts.Add(cur)
                cur = New List(Of Tok)
            Else
                cur.Add(t)
            End If
        Next
        parts.Add(cur)
        Return parts
    End Function

    Public Function JoinPg(toks As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder()
        Dim prev As Tok = Nothing
        For Each t In toks
            If prev IsNot Nothing AndAlso Not (t.Kind = TK.Dot OrElse prev.Kind = TK.Dot OrElse t.Kind = TK.Comma OrElse t.Kind = TK.RParen OrElse prev.Kind = TK.LParen) Then sb.Append(" "c)
            sb.Append(t.Text)
            prev = t
        Next
        Return sb.ToString()
    End Function

    Public Function JoinOrig(toks As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder()
        Dim prev As Tok = Nothing
        For Each t In toks
            If prev IsNot Nothing AndAlso Not (t.Kind = TK.Dot OrElse prev.Kind = TK.Dot OrElse t.Kind = TK.Comma OrElse t.Kind = TK.RParen OrElse prev.Kind = TK.LParen) Then sb.Append(" "c)
            sb.Append(t.Orig)
            prev = t
        Next
        Return sb.ToString()
    End Function
End Module

''' <summary>An error to send to the client as a SQL Server ERROR token.</summary>
Public Class TdsSqlException
    Inherits Exception
    Public ReadOnly Number As Integer
    Public ReadOnly Severity As Integer

    Public Sub New(number As Integer, message As String, Optional severity As Integer = 16)
        MyBase.New(message)
        Me.Number = number
        Me.Severity = severity
    End Sub
End Class
