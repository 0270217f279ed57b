' Stand-in for Microsoft SQL Server: a small TDS server that hands the work to PostgreSQL.
' Usage: SqlServer [port (1433)] [schema file (env VALNEFEN_SCHEMA, else src/Sql/schema.sql of the checkout)]
' The PostgreSQL connection comes from env VALNEFEN_PG, an Npgsql connection string without Database.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Namespace Global.ValneFen.SqlServer

    Module Program
        Function Main(args As String()) As Integer
            Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
            Dim port = If(args.Length > 0, Integer.Parse(args(0)), 1433)
            Dim schemaPath = If(args.Length > 1, args(1), Environment.GetEnvironmentVariable("VALNEFEN_SCHEMA"))
            If String.IsNullOrEmpty(schemaPath) Then
                Dim dir = New DirectoryInfo(AppContext.BaseDirectory)
                While dir IsNot Nothing AndAlso Not File.Exists(Path.Combine(dir.FullName, "src", "Sql", "schema.sql"))
                    dir = dir.Parent
                End While
                If dir IsNot Nothing Then schemaPath = Path.Combine(dir.FullName, "src", "Sql", "schema.sql")
            End If
            Dim pg = Environment.GetEnvironmentVariable("VALNEFEN_PG")
            If String.IsNullOrEmpty(pg) OrElse String.IsNullOrEmpty(schemaPath) OrElse Not File.Exists(schemaPath) Then
                Console.Error.WriteLine("Set VALNEFEN_PG (Npgsql connection string without Database) and give the schema file (argument 2 or VALNEFEN_SCHEMA).")
                Return 2
            End If
            Schema.Load(schemaPath)
            Dim listener As New TcpListener(IPAddress.Loopback, port)
            listener.Start()
            Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
            Do
                Dim client = listener.AcceptTcpClient()
                client.NoDelay = True
                Dim t As New Thread(Sub() Call New Session(client, pg).Run()) With {.IsBackground = True}
                t.Start()
            Loop
        End Function
    End Module

End Namespace
