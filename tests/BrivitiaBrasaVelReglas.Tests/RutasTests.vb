Imports Brivitia.BrasaVel.Entidades
Imports Brivitia.BrasaVel.Reglas

<Collection("brasavel")>
Public Class RutasTests

    ''' <summary>
    ''' The vendor is employee 1, read from the database. The transportista is only id 1, and one
    ''' price-list entry is added for each id given.
    ''' </summary>
    Private Shared Function NuevaRuta(ByVal id As Integer, ParamArray listas() As Integer) As Ruta
        Dim r As New Ruta With {.IdRuta = id, .NombreRuta = "Ruta " & id, .Habilitada = True, .Usuario = "admin",
                                .Vendedor = New Brivitia.Reglas.Empleados().GetUno(1),
                                .Transportista = New Brivitia.Entidades.Transportista With {.IdTransportista = 1}}
        For Each l As Integer In listas
            r.ListasDePrecio.Add(New RutaListaDePrecios With {.ListaDePrecios = New Brivitia.Entidades.ListaDePrecios With {.IdListaPrecios = l}})
        Next
        Return r
    End Function

    <Fact>
    Public Sub UnaRutaSeGrabaConSusListasYSuCopiaMovilYSeLeeIgual()
        Dim rutas As New Rutas()
        ' Each test takes its own next id, so routes written by tests sharing the database do not
        ' collide.
        Dim id As Integer = rutas.GetProximoId()
        rutas.Insertar(NuevaRuta(id, 1))

        Dim leida As Ruta = rutas.GetUno(id)
        Assert.Equal("Ruta " & id, leida.NombreRuta)
        ' The vendor comes back as employee 1's document number, 1.
        Assert.Equal(1L, leida.Vendedor.NroDocEmpleado)
        Assert.Equal(1, leida.Transportista.IdTransportista)
        Assert.True(leida.ExisteListaDePrecios(1))
        ' Inserting a route also writes one copy of it to MovilRutas.
        Assert.Equal(1, BaseBrasaVel.Consultar("SELECT * FROM MovilRutas WHERE IdRuta = " & id).Rows.Count)
        Assert.Equal(id + 1, rutas.GetProximoId())
    End Sub

    <Fact>
    Public Sub UnaRutaSinVendedorSeLeeSinVendedor()
        Dim rutas As New Rutas()
        Dim id As Integer = rutas.GetProximoId()
        Dim r As Ruta = NuevaRuta(id, 1)
        ' With no vendor, the read below must still give a Vendedor object, with document number
        ' 0.
        r.Vendedor = Nothing
        rutas.Insertar(r)

        Assert.Equal(0L, rutas.GetUno(id).Vendedor.NroDocEmpleado)
    End Sub

    <Fact>
    Public Sub AlActualizarSeReemplazanLasListasYSusClientesTomanVendedorYTransportista()
        Dim rutas As New Rutas()
        Dim id As Integer = rutas.GetProximoId()
        rutas.Insertar(NuevaRuta(id, 1))
        ' The list id is offset by 100 and the client id by 500 from the route id, so each test's
        ' rows stay apart from those of other routes.
        BaseBrasaVel.Ejecutar("INSERT INTO ListasDePrecios (IdListaPrecios, NombreListaPrecios) VALUES (@p0, 'Mayorista')", id + 100)
        ' @p0 fills both IdCliente and CodigoCliente.
        BaseBrasaVel.Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente) VALUES (@p0, @p0, 'Almacén')", CLng(id + 500))
        BaseBrasaVel.Ejecutar("INSERT INTO RutasClientes (IdRuta, IdCliente, Dia, Orden) VALUES (@p0, @p1, 1, 1)", id, CLng(id + 500))

        Dim r As Ruta = rutas.GetUno(id)
        r.NombreRuta = "Centro"
        ' List 1 is dropped and replaced by the new list alone.
        r.ListasDePrecio = NuevaRuta(id, id + 100).ListasDePrecio
        rutas.Actualizar(r)

        Dim listas = BaseBrasaVel.Consultar("SELECT IdListaPrecios FROM RutasListasDePrecios WHERE IdRuta = " & id)
        ' Only the new list remains for the route, so the update removed the old list rows before
        ' writing the new ones.
        Assert.Equal({id + 100}, listas.Rows.Cast(Of DataRow)().Select(Function(f) CInt(f(0))).ToArray())
        ' The rename must also reach the mobile copy.
        Assert.Equal("Centro", BaseBrasaVel.Consultar("SELECT NombreRuta FROM MovilRutas WHERE IdRuta = " & id).Rows(0)(0))
        ' The route's client is expected to take the route's vendor (document 1) and transportista
        ' (1).
        Dim cliente = BaseBrasaVel.Consultar("SELECT NroDocVendedor, IdTransportista FROM Clientes WHERE IdCliente = " & (id + 500)).Rows(0)
        Assert.Equal(1L, CLng(cliente(0)))
        Assert.Equal(1, CInt(cliente(1)))
        Assert.Equal(1, New RutasClientes().GetPorVendedor(id).Rows.Count)
        ' The client's only vendor must be the employee named Vendedor.
        Assert.Equal("Vendedor", New Empleados().GetVendedoresDelCliente(id + 500).Single().NombreEmpleado)
    End Sub

    <Fact>
    Public Sub AlBorrarSeVanSusListasClientesYCopiaMovil()
        Dim rutas As New Rutas()
        Dim id As Integer = rutas.GetProximoId()
        rutas.Insertar(NuevaRuta(id, 1))
        ' Client 99 is linked only through RutasClientes. No Clientes row is inserted for it.
        BaseBrasaVel.Ejecutar("INSERT INTO RutasClientes (IdRuta, IdCliente, Dia, Orden) VALUES (@p0, 99, 2, 1)", id)

        rutas.Borrar(rutas.GetUno(id))

        ' Every table tied to the route is checked by IdRuta, and each must be empty after the
        ' delete.
        For Each tabla As String In {"Rutas", "RutasListasDePrecios", "RutasClientes", "MovilRutas"}
            Assert.Equal(0, BaseBrasaVel.Consultar("SELECT * FROM " & tabla & " WHERE IdRuta = " & id).Rows.Count)
        Next
        ' Reading the deleted route must throw the base Exception.
        Assert.Throws(Of Exception)(Function() rutas.GetUno(id))
    End Sub

End Class
