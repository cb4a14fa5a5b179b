Imports Brivitia.CysaBex.Entidades

''' <summary>Clients, their boats with engines, and the racks they hold, as the detail screens save them.</summary>
<Collection("cysabex")>
Public Class ClientesEmbarcacionesTests

    ''' <summary>
    ''' Taking the fixture makes xUnit build the database and sign in the user before the tests of
    ''' the collection run; the body needs nothing else.
    ''' </summary>
    Public Sub New(ByVal bd As BaseCysaBex)
    End Sub

    <Fact>
    Public Sub UnClienteConEmbarcacionMotoresYCamaSeGrabaYSeEncuentra()
        Dim cama As Cama = Datos.NuevaCama("A-01")
        Dim cliente As Cliente = Datos.NuevoCliente("Perez Juan")
        cliente.Acciones.Add(New AccionCliente With {.IdAccion = Datos.NuevaAccion().IdAccion, .Tipo = AccionCliente.TipoCliente.T.ToString})
        ' The rack is linked as TITULAR with charges on, before the client is saved.
        cliente.Camas.Add(New CamaCliente With {.IdCama = cama.IdCama, .Tipo = CamaCliente.TipoCliente.TITULAR.ToString, .Cargos = True})
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)
        Dim sinBarco As Cliente = Datos.NuevoCliente("Gomez Ana")
        ' A second client with no boat, used below to check the state given to clients without
        ' boats.
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(sinBarco)

        Dim emb As Embarcacion = Datos.NuevaEmbarcacion("La Gaviota", cliente, cama)
        ' A principal engine whose TipoMotor carries id 999; reading it back below checks that the
        ' boat's engines are saved with it.
        emb.Motores.Add(New EmbarcacionMotor With {.IdMarcaMotor = 1, .IdModeloMotor = 1, .PotenciaMotor = 90, .NumeroSerieMotor = "M-1", .Principal = True,
                                                  .IdTipoCombustible = 1, .Anio = 2019, .TipoMotor = New Brivitia.Entidades.TipoMotor With {.IdTipoMotor = 999}})
        Call New Brivitia.CysaBex.Cliente.Embarcaciones().Insertar(emb)

        ' The full read must bring back the client's rack and its boat, each as the only one.
        Dim leido As Cliente = New Brivitia.CysaBex.Reglas.Clientes()._GetUnoCompleto(cliente.IdCliente)
        Assert.Equal("Perez Juan", leido.NombreCliente)
        Assert.Equal(cama.IdCama, leido.Camas.Single().IdCama)
        Assert.Equal(emb.IdEmbarcacion, leido.Embarcaciones.Single().IdEmbarcacion)
        Dim barco As Embarcacion = New Brivitia.CysaBex.Reglas.Embarcaciones().GetUno(emb.IdEmbarcacion)
        Assert.Equal("La Gaviota", barco.NombreEmbarcacion)
        Assert.Equal("M-1", barco.Motores.Single().NumeroSerieMotor)
        ' Saving the boat on its rack leaves the rack in the OCUPADO state.
        Assert.Equal(Cama.Estados.OCUPADO.ToString, BaseCysaBex.Consultar("SELECT Estado FROM Camas WHERE IdCama = " & cama.IdCama).Rows(0)(0).ToString)
        ' Saving the boat marks its owner as associated and a client without boats as such.
        Dim estado As Func(Of Cliente, String) = Function(c) BaseCysaBex.Consultar("SELECT Estado FROM Clientes WHERE IdCliente = " & c.IdCliente).Rows(0)(0).ToString
        Assert.Equal(Cliente.Estados.Asociado.ToString, estado(cliente))
        Assert.Equal(Cliente.Estados.SinEmbarcacion.ToString, estado(sinBarco))
    End Sub

    <Fact>
    Public Sub LaAccionYLaCamaDeUnClienteSeListanYSeBuscanEntreLasDeClientes()
        Dim cliente As Cliente = Datos.NuevoCliente("Socio Listado")
        Dim accion As Accion = Datos.NuevaAccion()
        Dim cama As Cama = Datos.NuevaCama("L")
        cliente.Acciones.Add(New AccionCliente With {.IdAccion = accion.IdAccion, .Tipo = AccionCliente.TipoCliente.T.ToString})
        cliente.Camas.Add(New CamaCliente With {.IdCama = cama.IdCama, .Tipo = CamaCliente.TipoCliente.TITULAR.ToString, .Cargos = True})
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)

        ' Filter string for DataTable.Select; each list must hold exactly one row for this share
        ' and client, so a duplicate link fails.
        Dim vinculo As String = "IdAccion = " & accion.IdAccion & " AND IdCliente = " & cliente.IdCliente
        Dim reglas As New Brivitia.CysaBex.Cliente.AccionesClientes()
        Assert.Single(reglas.GetAll().Select(vinculo))
        ' Buscar filters by the given column and value; the result must still hold the same single
        ' link.
        Assert.Single(reglas.Buscar(New Brivitia.Entidades.Buscar With {.Columna = "IdAccion", .Valor = accion.IdAccion}).Select(vinculo))
        Dim camaDelCliente As String = "IdCama = " & cama.IdCama & " AND IdCliente = " & cliente.IdCliente
        Dim camas As New Brivitia.CysaBex.Cliente.CamasClientes()
        Assert.Single(camas.GetAll().Select(camaDelCliente))
        Assert.Single(camas.Buscar(New Brivitia.Entidades.Buscar With {.Columna = "IdCama", .Valor = cama.IdCama}).Select(camaDelCliente))
    End Sub

    <Fact>
    Public Sub ElVinculoDeUnaCamaConSuClienteSeLeePorSusClaves()
        Dim cliente As Cliente = Datos.NuevoCliente("Socio Vinculo")
        Dim cama As Cama = Datos.NuevaCama("V")
        cliente.Camas.Add(New CamaCliente With {.IdCama = cama.IdCama, .Tipo = CamaCliente.TipoCliente.TITULAR.ToString, .Cargos = True})
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)

        Dim da As New Brivitia.Datos.DataAccess()
        da.OpenConection()
        Try
            ' The SqlServer-layer class is built on the connection opened above, which the Finally
            ' closes.
            Dim vinculos As New Brivitia.CysaBex.SqlServer.CamasClientes(da)
            ' AccionesClientes_G1 is read by rack id and client id, GetPorAccion by rack id alone;
            ' both must return this one link.
            Assert.Equal(cliente.IdCliente, CLng(vinculos.AccionesClientes_G1(cama.IdCama, cliente.IdCliente).Rows.Cast(Of DataRow)().Single()("IdCliente")))
            Assert.Equal(cliente.IdCliente, CLng(vinculos.GetPorAccion(cama.IdCama).Rows.Cast(Of DataRow)().Single()("IdCliente")))
        Finally
            da.CloseConection()
        End Try
    End Sub

    <Fact>
    Public Sub ElAvisoDeVencidosTomaLaFechaDeCorteEnLaCulturaDelPais()
        Dim cliente As Cliente = Datos.NuevoCliente("Timonel Vencido")
        cliente.Acciones.Add(New AccionCliente With {.IdAccion = Datos.NuevaAccion().IdAccion, .Tipo = AccionCliente.TipoCliente.T.ToString})
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)
        Dim emb As Embarcacion = Datos.NuevaEmbarcacion("Carnet Vencido", cliente, Datos.NuevaCama("V"))
        Call New Brivitia.CysaBex.Cliente.Embarcaciones().Insertar(emb)
        ' The helmsman's licence expires five days before the cut-off date used below, so it
        ' counts as expired.
        BaseCysaBex.Ejecutar("UPDATE Clientes SET NumeroCarnetTimonel = 'T-1', FechaVtoCarnet = @p0 WHERE IdCliente = @p1", New Date(2026, 1, 20), cliente.IdCliente)
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is switched to es-AR, which puts the day before the month, and restored in
        ' the Finally so later tests keep the thread's culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
        Try
            Dim corte As New Date(2026, 1, 25)
            ' The same cut-off date is passed for every date argument, and the boat id limits the
            ' report to this boat.
            Dim vencidos As DataTable = New Brivitia.CysaBex.Cliente.Embarcaciones().GetInformeEnvioMasivoDeVencimientos(0, emb.IdEmbarcacion, corte, corte, corte, corte, corte, "CorreoElectronico", True, "TODOS")
            Assert.Equal("Timonel Vencido", Assert.Single(vencidos.Rows.Cast(Of DataRow)())("NombreCliente").ToString())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

End Class
