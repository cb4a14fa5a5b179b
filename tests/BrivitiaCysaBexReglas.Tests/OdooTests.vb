' Checks the import of clients and boats from Odoo into the shared database of the "cysabex"
' collection. The first test writes partner and product JSON into a fresh temporary folder, points
' the Odoo base URL and token parameters at a local HTTP server that serves that folder, runs the
' automatic synchronization and reads back the Clientes and Embarcaciones rows it created. The
' second test calls the client import directly with two partners and compares the web keys they
' were given.
Imports System.IO
Imports Brivitia.CysaBex.Entidades.JSonEntidades.Odoo
Imports Brivitia.CysaBex.Reglas.ServiciosRest.Odoo

''' <summary>The download of clients and boats from the web shop, served by the Odoo stand-in.</summary>
<Collection("cysabex")>
Public Class OdooTests

    ''' <summary>
    ''' Taking the BaseCysaBex argument makes xUnit build the collection fixture first, so the
    ''' database exists and the user is signed in before any test runs.
    ''' </summary>
    Public Sub New(ByVal bd As BaseCysaBex)
    End Sub

    <Fact>
    Public Sub LaImportacionDesdeOdooTraeUnClienteYUnaEmbarcacion()
        ' A unique folder per run keeps the files served here apart from those of any other run.
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "cysabex_odoo_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        File.WriteAllText(Path.Combine(carpeta, "partners.json"),
            "{""code"":200,""message"":""ok"",""data"":{""partners"":[{""id"":9001,""nombre"":""Odoo Maria"",""email"":[""maria@ejemplo.com""],""direccion"":""Oroño 500""," &
            """dni"":""30111222"",""cuit"":"""",""responsabilidad"":""Consumidor Final"",""estadoCivil"":"""",""codigoPostal"":""1"",""tipoSocio"":""SOCIO""," &
            """embarcacion"":""Velero"",""titularidad"":""Titular""}]}}")
        File.WriteAllText(Path.Combine(carpeta, "products.json"),
            "{""code"":200,""message"":""ok"",""data"":{""products"":[{""id"":7001,""nombre"":""Viento Sur"",""caracteristicas"":[{""nombre"":""Eslora"",""valor"":""7""}," &
            "{""nombre"":""Manga"",""valor"":""2""},{""nombre"":""Año"",""valor"":""2010""}]}]}}")
        ' A random port from 18000 to 18999 lowers the chance of meeting another listener; the
        ' parameter stores the URL without a trailing slash, and the server gets it with one.
        Dim puerto As Integer = 18000 + New Random().Next(1000)
        Dim base As String = "http://127.0.0.1:" & puerto
        ' Deleting first lets the test run again on the same database without duplicate parameter
        ' rows; the token must equal the one the server is started with.
        BaseCysaBex.Ejecutar("DELETE FROM Parametros WHERE IdParametro IN ('CYSABEXSINCROODOOTOKENBASEURL', 'CYSABEXSINCROODOOTOKEN')")
        BaseCysaBex.Ejecutar("INSERT INTO Parametros (IdEmpresa, IdParametro, ValorParametro) VALUES (1, 'CYSABEXSINCROODOOTOKENBASEURL', @p0)", base)
        BaseCysaBex.Ejecutar("INSERT INTO Parametros (IdEmpresa, IdParametro, ValorParametro) VALUES (1, 'CYSABEXSINCROODOOTOKEN', 'clave-local')")

        Dim errores As New List(Of String)
        Dim finalizados As New List(Of OdooEndpoints)
        ' The server lives only inside this block, so the whole synchronization has to finish
        ' here.
        Using New OdooStandIn.Servidor(base & "/", carpeta, "clave-local")
            Dim sincro As New SincronizarOdoo()
            ' Each error is kept with its record's identification and inner message, so a failing
            ' Assert.Empty shows which record broke.
            AddHandler sincro.ErrorImportarDesdeOdoo, Sub(s, e) errores.Add(e.IdentificacionRegistro & ": " & e.InnerException.Message)
            AddHandler sincro.FinalizaImportarDesdeOdoo, Sub(s, e) finalizados.Add(e.Endpoint)
            sincro.SincronizarAutomaticamente(False, True, True)
        End Using

        Assert.Empty(errores)
        ' Partners must finish before products, and both must finish.
        Assert.Equal("partners products", String.Join(" ", finalizados))
        ' The Odoo id 9001 becomes CodigoCliente, and the dni text "30111222" is stored as a
        ' number.
        Dim cliente As DataRow = BaseCysaBex.Consultar("SELECT NombreCliente, NroDocCliente, CorreoElectronico FROM Clientes WHERE CodigoCliente = 9001").Rows(0)
        Assert.Equal("Odoo Maria", cliente("NombreCliente").ToString)
        Assert.Equal(30111222L, CLng(cliente("NroDocCliente")))
        Dim barco As DataRow = BaseCysaBex.Consultar("SELECT NombreEmbarcacion, Eslora FROM Embarcaciones WHERE CodigoEmbarcacion = 7001").Rows(0)
        Assert.Equal("Viento Sur", barco("NombreEmbarcacion").ToString)
        ' The "Eslora" characteristic's text "7" ends up as the decimal 7.
        Assert.Equal(7D, CDec(barco("Eslora")))
    End Sub

    <Fact>
    Public Sub CadaClienteImportadoTieneSuPropiaClaveWeb()
        ' Each partner gets its own id, name and email, so the only thing under test is the web
        ' key.
        Dim socio = Function(id As Integer) New ClientesOdoo With {.id = id, .nombre = "Odoo " & id, .email = New List(Of String) From {id & "@ejemplo.com"},
                                                                   .direccion = "", .dni = "", .cuit = "", .codigoPostal = "1", .tipoSocio = "SOCIO"}
        Call New Brivitia.CysaBex.Reglas.Clientes().ImportarDesdeOdoo({socio(9101), socio(9102)})

        Dim claves As DataTable = BaseCysaBex.Consultar("SELECT ClaveWeb FROM Clientes WHERE CodigoCliente IN (9101, 9102)")
        Assert.Equal(2, claves.Rows.Count)
        ' Two clients imported in one call must not share a ClaveWeb.
        Assert.NotEqual(claves.Rows(0)("ClaveWeb").ToString, claves.Rows(1)("ClaveWeb").ToString)
    End Sub

End Class
