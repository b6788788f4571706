' Stand-in for SQL Server speaking TDS over PostgreSQL: "run" mode, a TDS client that runs T-SQL script files split on GO lines.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.RegularExpressions

Public Module ScriptRunner
    Public Function Run(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SqlServerStandIn run ""<connection string>"" file.sql [file.sql ...]")
            Return 2
        End If
        Dim b As New SqlConnectionStringBuilder(args(0))
        b.Encrypt = False
        Using conn As New SqlConnection(b.ConnectionString)
            AddHandler conn.InfoMessage, Sub(s, e) Console.WriteLine(e.Message)
            conn.Open()
            For Each file In args.Skip(1)
                Dim n = 0
                For Each batch In SplitBatches(System.IO.File.ReadAllText(file))
                    n += 1
                    If batch.Item2.Trim() = "" Then Continue For
                    For rep = 1 To batch.Item3
                        Try
                            RunBatch(conn, batch.Item2)
                        Catch ex As SqlException
                            Console.Error.WriteLine(file & ": batch " & n & " (line " & batch.Item1 & "): " & ex.Message)
                            ' The runner stops at the first failing batch and returns 1, unlike
                            ' sqlcmd, which by default reports the error and goes on with the next
                            ' batch.
                            Return 1
                        End Try
                    Next
                Next
                Console.WriteLine(file & ": " & n & " batch(es) done")
            Next
        End Using
        Return 0
    End Function

    ''' <summary>(first line, text, repeat count) for each batch; a line holding only GO [n] ends a batch.</summary>
    Public Function SplitBatches(script As String) As List(Of Tuple(Of Integer, String, Integer))
        Dim result As New List(Of Tuple(Of Integer, String, Integer))
        Dim lines = script.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
        Dim sb As New Text.StringBuilder()
        Dim start = 1
        For i = 0 To lines.Length - 1
            Dim m = Regex.Match(lines(i), "^\s*GO(\s+(\d+))?\s*(--.*)?$", RegexOptions.IgnoreCase)
            If m.Success Then
                result.Add(Tuple.Create(start, sb.ToString(), If(m.Groups(2).Success, CInt(m.Groups(2).Value), 1)))
                sb.Clear()
                start = i + 2
            Else
                sb.AppendLine(lines(i))
            End If
        Next
        If sb.ToString().Trim() <> "" Then result.Add(Tuple.Create(start, sb.ToString(), 1))
        Return result
    End Function

    Private Sub RunBatch(conn As SqlConnection, sql As String)
        Using cmd As New SqlCommand(sql, conn)
            cmd.CommandTimeout = 0
            Using rd = cmd.ExecuteReader()
                Do
                    If rd.FieldCount > 0 Then
                        Dim names = Enumerable.Range(0, rd.FieldCount).Select(Function(i) rd.GetName(i))
                        Console.WriteLine(String.Join(vbTab, names))
                        While rd.Read()
                            Console.WriteLine(String.Join(vbTab, Enumerable.Range(0, rd.FieldCount).Select(Function(i) If(rd.IsDBNull(i), "NULL", Convert.ToString(rd.GetValue(i), Globalization.CultureInfo.InvariantCulture)))))
                        End While
                    End If
                Loop While rd.NextResult()
            End Using
        End Using
    End Sub
End Module
