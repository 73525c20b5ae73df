' Program.vb - stand-in for SQL Server (stubs/SqlServer), written from the program's own calls: a console
' program that listens on 127.0.0.1 and answers the program's System.Data.SqlClient (TDS 7.4, MARS)
' from PostgreSQL 15. Nothing is answered from canned data: every result comes from PostgreSQL.
'
' Start (from the repository root):
'   dotnet run --project stubs/SqlServer -- 14330 [--db db] [--pghost 127.0.0.1] [--pgport 5432] [--pguser postgres] [--pgpassword postgres]
'   The PostgreSQL settings may also come from PGHOST, PGPORT, PGUSER, PGPASSWORD.
' PostgreSQL (as root):
'   pg_ctlcluster 15 main start
'   su postgres -c "psql -c \"ALTER USER postgres PASSWORD 'postgres'\""
'   The user must be a superuser: the stand-in creates the databases and the citext extension, and
'   makes integer-to-boolean an assignment cast in them (bit columns are boolean).
' Databases: for each db/<Name>.sql, database <name> (lower case) is created from the script when it
'   is missing (dropdb <name> to have it made again); LOGIN7's database (Initial Catalog) picks it.
' Program's connection string: Data Source=127.0.0.1,14330;Initial Catalog=StatoAttivita;User ID=sa;
'   Password=x;MultipleActiveResultSets=True (any user and password are accepted).

Module Program
  Private ReadOnly namesByDb As New Concurrent.ConcurrentDictionary(Of String, Dictionary(Of String, String))

  ''' <summary>T-SQL casing of the column names of the connection's database.</summary>
  Public Function Names(pg As NpgsqlConnection) As Dictionary(Of String, String)
    Return namesByDb.GetOrAdd(pg.Database, Function(k) Schema.LoadNames(pg))
  End Function

  Sub Main(args As String())
    Dim port = 14330
    Dim dbDir = "db"
    Dim host = If(Environment.GetEnvironmentVariable("PGHOST"), "127.0.0.1")
    Dim pgPort = If(Environment.GetEnvironmentVariable("PGPORT"), "5432")
    Dim user = If(Environment.GetEnvironmentVariable("PGUSER"), "postgres")
    Dim password = If(Environment.GetEnvironmentVariable("PGPASSWORD"), "postgres")
    Dim i = 0
    While i < args.Length
      Select Case args(i)
        Case "--db" : i += 1 : dbDir = args(i)
        Case "--pghost" : i += 1 : host = args(i)
        Case "--pgport" : i += 1 : pgPort = args(i)
        Case "--pguser" : i += 1 : user = args(i)
        Case "--pgpassword" : i += 1 : password = args(i)
        Case Else : port = Integer.Parse(args(i))
      End Select
      i += 1
    End While
    Dim pgBase = "Host=" & host & ";Port=" & pgPort & ";Username=" & user & ";Password=" & password & ";Pooling=false"

    If Directory.Exists(dbDir) Then
      For Each script In Directory.GetFiles(dbDir, "*.sql")
        Schema.Ensure(pgBase, Path.GetFileNameWithoutExtension(script), script)
      Next
    Else
      Console.WriteLine("no folder " & dbDir & ": no database is created")
    End If

    Dim listener As New TcpListener(IPAddress.Loopback, port)
    listener.Start()
    Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
    Do
      Dim client = listener.AcceptTcpClient()
      client.NoDelay = True
      Dim s As New Session(client, pgBase)
      Dim t As New Thread(AddressOf s.Run) With {.IsBackground = True}
      t.Start()
    Loop
  End Sub
End Module
