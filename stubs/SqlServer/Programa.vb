' SQL Server stand-in: TDS on 127.0.0.1, data in PostgreSQL (one schema per database).
'   SqlServer --port 14333                      serve clients
'   SqlServer --load file.sql [--database DB]   run a T-SQL script (GO-separated batches)
'   SqlServer --load-dir db/                    run every *.sql of a folder in name order
'   SqlServer --reset                           empty the PostgreSQL database
' PostgreSQL: --pg "connection string", or NOVACLINIC_PG, or Host=127.0.0.1;Port=54329;Username=postgres;Database=novaclinic
' SQLSERVER_TRAZA=1 in the environment prints every translated statement.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Npgsql

Module Programa
    Function Main(args As String()) As Integer
        Dim opciones As New Dictionary(Of String, String)
        For k = 0 To args.Length - 1
            If args(k).StartsWith("--") Then opciones(args(k)) = If(k + 1 < args.Length AndAlso Not args(k + 1).StartsWith("--"), args(k + 1), "")
        Next
        Sesion.CadenaPg = If(If(opciones.GetValueOrDefault("--pg"), Environment.GetEnvironmentVariable("NOVACLINIC_PG")),
                             "Host=127.0.0.1;Port=54329;Username=postgres;Database=novaclinic")
        Preparar(opciones.ContainsKey("--reset"))
        Dim archivos As New List(Of String)
        If opciones.ContainsKey("--load") Then archivos.Add(opciones("--load"))
        If opciones.ContainsKey("--load-dir") Then archivos.AddRange(Directory.GetFiles(opciones("--load-dir"), "*.sql").OrderBy(Function(f) f, StringComparer.Ordinal))
        If archivos.Count > 0 Then
            Dim ses As New Sesion(Nothing)
            If opciones.ContainsKey("--database") Then ses.Usar(opciones("--database"))
            Dim errores = 0
            For Each f In archivos
                errores += ses.Cargar(f)
            Next
            Return If(errores > 0, 1, 0)
        End If
        If Not opciones.ContainsKey("--port") Then Return 0
        Dim oyente As New TcpListener(IPAddress.Loopback, CInt(opciones("--port")))
        oyente.Start()
        Console.WriteLine("SqlServer: listening on 127.0.0.1:" & opciones("--port"))
        Do
            Dim c As New ClienteTds(oyente.AcceptTcpClient())
            Dim hilo As New Thread(AddressOf c.Atender) With {.IsBackground = True}
            hilo.Start()
        Loop
    End Function

    ' Creates the PostgreSQL database if missing (or anew with --reset) and the stand-in's own objects.
    Private Sub Preparar(reset As Boolean)
        Dim cadena As New NpgsqlConnectionStringBuilder(Sesion.CadenaPg)
        Dim nombre = cadena.Database
        cadena.Database = "postgres"
        Using c As New NpgsqlConnection(cadena.ConnectionString)
            c.Open()
            Dim existe = New NpgsqlCommand("SELECT count(*) FROM pg_database WHERE datname = '" & nombre & "'", c).ExecuteScalar()
            If reset AndAlso CLng(existe) > 0 Then Call New NpgsqlCommand("DROP DATABASE """ & nombre & """ WITH (FORCE)", c).ExecuteNonQuery()
            If reset OrElse CLng(existe) = 0 Then Call New NpgsqlCommand("CREATE DATABASE """ & nombre & """", c).ExecuteNonQuery()
        End Using
        Using c As New NpgsqlConnection(Sesion.CadenaPg), texto As New StreamReader(GetType(Sesion).Assembly.GetManifestResourceStream("preparar.sql"))
            c.Open()
            Call New NpgsqlCommand(texto.ReadToEnd(), c).ExecuteNonQuery()
        End Using
    End Sub
End Module
