' Stand-in for SQL Server speaking TDS over PostgreSQL: entry point (server, or "run" = T-SQL script runner).
Imports Npgsql

Public Module Program
    Public Function Main(args As String()) As Integer
        Text.Encoding.RegisterProvider(Text.CodePagesEncodingProvider.Instance)
        If args.Length > 0 AndAlso args(0).Equals("run", StringComparison.OrdinalIgnoreCase) Then
            Return ScriptRunner.Run(args.Skip(1).ToArray())
        End If
        Dim port = 1433
        Dim pg = Environment.GetEnvironmentVariable("TDS_PG")
        Dim i = 0
        While i < args.Length
            Select Case args(i)
                Case "--pg" : pg = args(i + 1) : i += 1
                Case "--port" : port = CInt(args(i + 1)) : i += 1
                Case "-h", "--help"
                    Console.WriteLine("usage: SqlServerStandIn [port] [--pg ""Host=127.0.0.1;Port=5433;Username=postgres;Database=syvato""]")
                    Console.WriteLine("       SqlServerStandIn run ""<SqlClient connection string>"" file.sql [...]")
                    Return 0
                Case Else
                    Dim p As Integer
                    If Integer.TryParse(args(i), p) Then port = p
            End Select
            i += 1
        End While
        If String.IsNullOrEmpty(pg) Then
            pg = "Host=" & Env("TDS_PG_HOST", "127.0.0.1") & ";Port=" & Env("TDS_PG_PORT", "5433") & ";Username=" & Env("TDS_PG_USER", "postgres") &
                 ";Database=" & Env("TDS_PG_DATABASE", "syvato")
        End If
        Dim b As New NpgsqlConnectionStringBuilder(pg)
        If b.MaxPoolSize < 200 Then b.MaxPoolSize = 200
        b.Timezone = If(b.Timezone, TimeZoneInfo.Local.Id)
        EnsureDatabase(b)
        Dim server As New TdsServer(port, b.ConnectionString)
        server.Run()
        Return 0
    End Function

    Private Function Env(name As String, def As String) As String
        Dim v = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(v), def, v)
    End Function

    ''' <summary>Creates the PostgreSQL database that holds all stand-in databases (as schemas) when it is missing.</summary>
    Private Sub EnsureDatabase(b As NpgsqlConnectionStringBuilder)
        Try
            Using c As New NpgsqlConnection(b.ConnectionString)
                c.Open()
            End Using
        Catch ex As PostgresException When ex.SqlState = "3D000"
            Dim admin As New NpgsqlConnectionStringBuilder(b.ConnectionString) With {.Database = "postgres"}
            Using c As New NpgsqlConnection(admin.ConnectionString)
                c.Open()
                Using cmd As New NpgsqlCommand("CREATE DATABASE """ & b.Database.Replace("""", "") & """", c)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Try
    End Sub
End Module
