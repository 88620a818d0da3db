Imports System.Data.SqlClient
Imports DATConSQLServer
Imports Xunit

''' <summary>
''' Exercises the ConexionSQLSERVER wrapper against the test database: parameterised text queries,
''' stored procedures called through the wrapper and through plain SqlClient, and the access check
''' on a second database.
''' </summary>
Public Class ConexionSQLSERVERTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so Entorno.Preparar runs before
    ''' every test here.
    ''' </summary>
    Public Sub New()
        Entorno.Preparar()
    End Sub

    <Fact>
    Public Sub TextoConParametrosProcedimientoYTabla()
        Dim c As New ConexionSQLSERVER
        ' The trailing space in "admin " still matches, because SQL Server's = comparison ignores
        ' trailing blanks on strings.
        c.AgregarParametro("usuario", "admin ")
        Dim dt = c.CargarDataTable("SELECT idCfgUsuario FROM CfgUsuario WHERE Usuario = @usuario", ConexionSQLSERVER.tipoConsulta.S, ConexionSQLSERVER.tipoAcceso.D)
        Assert.Equal(1, CInt(dt.Rows(0)(0)))
        ' Parameters added with AgregarParametro are gone once CargarDataTable returns, so the
        ' next call starts with an empty list.
        Assert.Empty(c.Parametros)

        ' Dropping the procedure first lets the CREATE on the next line succeed when the test runs
        ' again on the same database.
        c.EjecutarSQL("IF OBJECT_ID('PruebaDoble') IS NOT NULL DROP PROCEDURE PruebaDoble", ConexionSQLSERVER.tipoAcceso.D)
        c.EjecutarSQL("CREATE PROCEDURE PruebaDoble @opcional int, @caso nvarchar(50) AS SELECT @opcional * 2 AS Doble, @caso AS Caso", ConexionSQLSERVER.tipoAcceso.D)
        c.AgregarParametro("opcional", 21)
        c.AgregarParametro("caso", "x")
        ' The two parameters added just before feed @opcional and @caso, so 21 comes back doubled
        ' as 42.
        dt = c.EjecutarProcedimientoAlmacenado("PruebaDoble", ConexionSQLSERVER.tipoAcceso.D)
        Assert.Equal(42, CInt(dt.Rows(0)("Doble")))
        Assert.Equal("x", dt.Rows(0)("Caso"))

        ' With FormCombo a bare table name is passed instead of SQL, and the result holds the
        ' idCfgGrupo and Nombre columns the next line reads.
        dt = c.CargarDataTable("CfgGrupo", ConexionSQLSERVER.tipoConsulta.FormCombo, ConexionSQLSERVER.tipoAcceso.D)
        Assert.Equal("ADMINISTRADORES", dt.Select("idCfgGrupo = 1")(0)("Nombre"))
    End Sub

    <Fact>
    Public Sub SeguridadFrenteADatosYErrorAlLlamador()
        ' Opens on the same server as a default instance, with the database and the third argument
        ' given explicitly.
        Dim c As New ConexionSQLSERVER(New ConexionSQLSERVER().DevServidor, "NC_POLICLINICAS_CD", "NC_ACCESO")
        Dim dt = c.CargarDataTable("SELECT NombreBBDD FROM CfgBBDD", ConexionSQLSERVER.tipoConsulta.S, ConexionSQLSERVER.tipoAcceso.S)
        Assert.Equal("NC_POLICLINICAS_CD", dt.Rows(0)(0))
        ' The same query with the other access value fails, and the SqlException reaches the
        ' caller instead of being swallowed.
        Assert.Throws(Of SqlException)(Function() c.CargarDataTable("SELECT NombreBBDD FROM CfgBBDD", ConexionSQLSERVER.tipoConsulta.S, ConexionSQLSERVER.tipoAcceso.D))
    End Sub

    <Fact>
    Public Sub ProcedimientoPorRPCConParametrosTipados()
        Dim c As New ConexionSQLSERVER
        c.EjecutarSQL("IF OBJECT_ID('PruebaTipos') IS NOT NULL DROP PROCEDURE PruebaTipos", ConexionSQLSERVER.tipoAcceso.D)
        c.EjecutarSQL("CREATE PROCEDURE PruebaTipos @i int, @s nvarchar(20), @sd smalldatetime, @d datetime, @b bit, @m money, @n decimal(10,2), @f float, @v varbinary(max) AS " & _
                      "SELECT @i + 1 AS i, @s + '!' AS s, @sd AS sd, @d AS d, @b AS b, @m * 2 AS m, @n AS n, @f AS f, @v AS v", ConexionSQLSERVER.tipoAcceso.D)
        ' Builds its own connection from the wrapper's server, database and credentials, so the
        ' procedure is called with CommandType.StoredProcedure, as an RPC with typed parameters.
        Using cn As New SqlConnection("Data Source=" & c.DevServidor & ";Initial Catalog=" & c.DevBaseDatos & ";User ID=" & c.UsuBBDD & ";Password=" & c.PassBBDD)
            Dim cmd As New SqlCommand("PruebaTipos", cn) With {.CommandType = CommandType.StoredProcedure}
            cmd.Parameters.Add("@i", SqlDbType.Int).Value = 41
            cmd.Parameters.Add("@s", SqlDbType.NVarChar, 20).Value = "hola"
            ' smalldatetime keeps whole minutes, so a time with zero seconds round-trips
            ' unchanged.
            cmd.Parameters.Add("@sd", SqlDbType.SmallDateTime).Value = New Date(2026, 12, 15, 10, 30, 0)
            cmd.Parameters.Add("@d", SqlDbType.DateTime).Value = New Date(2026, 1, 2, 3, 4, 5)
            cmd.Parameters.Add("@b", SqlDbType.Bit).Value = True
            cmd.Parameters.Add("@m", SqlDbType.Money).Value = 12.5D
            cmd.Parameters.Add("@n", SqlDbType.Decimal).Value = 3.25D
            cmd.Parameters.Add("@f", SqlDbType.Float).Value = 0.5
            ' A size of -1 declares varbinary(max).
            cmd.Parameters.Add("@v", SqlDbType.VarBinary, -1).Value = New Byte() {1, 2, 3}
            Dim dt As New DataTable
            Call New SqlDataAdapter(cmd).Fill(dt)
            Dim r = dt.Rows(0)
            Assert.Equal(42, CInt(r("i")))
            Assert.Equal("hola!", r("s"))
            Assert.Equal(New Date(2026, 12, 15, 10, 30, 0), r("sd"))
            Assert.Equal(New Date(2026, 1, 2, 3, 4, 5), r("d"))
            Assert.True(CBool(r("b")))
            ' The procedure doubles @m, so 12.5 money comes back as 25.
            Assert.Equal(25D, CDec(r("m")))
            Assert.Equal(3.25D, CDec(r("n")))
            Assert.Equal(0.5, CDbl(r("f")))
            Assert.Equal(New Byte() {1, 2, 3}, CType(r("v"), Byte()))
        End Using
    End Sub
End Class
