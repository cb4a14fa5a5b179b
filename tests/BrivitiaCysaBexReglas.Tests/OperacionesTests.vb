' Exercises boat operations through the rules classes against the shared database. Each test
' builds its own rack, client with a share and boat through ClienteConEmbarcacion, so the tests do
' not depend on one another's rows. The tests cover launch bookings and their overlap and
' minimum-length checks, a user name with an apostrophe, reception and withdrawal with the
' client-debt check, service movements, a repeated search, and prices with cents under the es-AR
' culture. Tests that change shared state (the current user's name, a parameter row, the thread
' culture) put it back in a Finally block.
Imports Brivitia.CysaBex.Entidades

''' <summary>Launch bookings, reception and withdrawal of boats, and services done to them.</summary>
<Collection("cysabex")>
Public Class OperacionesTests

    ''' <summary>
    ''' Requesting the fixture makes xUnit create the database and the signed-in user before the
    ''' tests.
    ''' </summary>
    Public Sub New(ByVal bd As BaseCysaBex)
    End Sub

    ''' <summary>A client with a share and a boat on a rack, ready to operate.</summary>
    Private Shared Function ClienteConEmbarcacion(ByVal nombre As String) As Embarcacion
        ' The Datos helpers share one counter, so codes and ids stay unique across every test of
        ' the run.
        Dim cama As Cama = Datos.NuevaCama("B")
        Dim cliente As Cliente = Datos.NuevoCliente(nombre)
        cliente.Acciones.Add(New AccionCliente With {.IdAccion = Datos.NuevaAccion().IdAccion, .Tipo = AccionCliente.TipoCliente.T.ToString})
        ' The client is inserted before the boat is built, because NuevaEmbarcacion copies
        ' titular.IdCliente into the boat's holder link.
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)
        Dim emb As Embarcacion = Datos.NuevaEmbarcacion("Barco de " & nombre, cliente, cama)
        Call New Brivitia.CysaBex.Cliente.Embarcaciones().Insertar(emb)
        Return emb
    End Function

    <Fact>
    Public Sub UnaReservaDeBotadoSeGrabaYSeRechazaUnViajeDeMenosDeUnaHora()
        Dim emb As Embarcacion = ClienteConEmbarcacion("Reserva Uno")
        Dim titular As Cliente = emb.Clientes(0).Cliente
        ' The booking runs from 10:00 to 14:00 today.
        Dim res As New Reserva With {.CantidadPasajeros = 3, .FechaHoraSalida = Today.AddHours(10), .FechaHoraLlegada = Today.AddHours(14), .DestinoLibre = "Isla",
                                     .Estado = Reserva.Estados.Alta, .Activo = True, .Usuario = "admin"}
        res.Embarcacion = emb
        res.Cliente = titular
        res.Timonel = titular
        res.DestinoENT.IdDestino = 1
        Call New Brivitia.CysaBex.Cliente.Reservas().Insertar(res)

        Dim reservas As DataTable = New Brivitia.CysaBex.Cliente.Reservas().GetPorEmbarcacion(emb.IdEmbarcacion)
        ' Insertar sets res.IdReserva, which must match the boat's only booking row.
        Assert.Equal(res.IdReserva, CLng(reservas.Rows.Cast(Of DataRow).Single()("IdReserva")))

        ' The booking screens (ReservasDeBotado, ReservasDeBotadoTactil) refuse a trip of the boat that meets one of
        ' its bookings in force that day, read as here; a cancelled booking no longer refuses it.
        Dim seSuperpone As Func(Of Boolean) = Function() New Brivitia.CysaBex.Cliente.Reservas().GetPorEmbarcacion(emb.IdEmbarcacion).Rows.Cast(Of DataRow)().Any(
            Function(r) {"ALTA", "ACTIVA", "BOTADO", "FINALIZADA"}.Contains(r("Estado").ToString()) AndAlso
                        CDate(r("FechaHoraSalida")) <= Today.AddHours(16) AndAlso CDate(r("FechaHoraLlegada")) >= Today.AddHours(12))
        ' The 12:00 to 16:00 window overlaps the 10:00 to 14:00 booking: 10:00 is not after 16:00,
        ' and 14:00 is not before 12:00.
        Assert.True(seSuperpone())
        ' Only the id, new state and boat id are filled; the ReservaEstado row records the client
        ' and user behind the change.
        Dim cancelada As New Reserva With {.IdReserva = res.IdReserva, .Estado = Reserva.Estados.Cancelada}
        cancelada.Embarcacion.IdEmbarcacion = emb.IdEmbarcacion
        Call New Brivitia.CysaBex.Cliente.Reservas().ActualizarEstado2(cancelada,
            New ReservaEstado With {.IdReserva = res.IdReserva, .IdClienteOperacion = titular.IdCliente, .Estado = cancelada.Estado, .Usuario = "admin"})
        ' The cancelled state is not in the list of states in force, so the same window no longer
        ' overlaps.
        Assert.False(seSuperpone())

        ' A 15:00 to 15:30 trip lasts thirty minutes, under the one-hour minimum, so the answer
        ' must carry error code 61.
        Dim corta As ReservaBotadoRespuesta = New Brivitia.CysaBex.Reglas.Clientes().GrabarReservaBotado(titular,
            New ReservaBotadoParam With {.IdCliente = titular.IdCliente, .IdEmbarcacion = emb.IdEmbarcacion, .CantidadPasajeros = 2, .IdDestino = 1, .DestinoLibre = "Isla",
                                         .FechaHoraSalida = Today.AddHours(15), .FechaHoraLlegada = Today.AddHours(15).AddMinutes(30)})
        Assert.Contains(corta.Errores, Function(e) e.Codigo = 61)
        ' A destination chosen from the list needs no free text.
        Dim sinTexto As ReservaBotadoRespuesta = New Brivitia.CysaBex.Reglas.Clientes().GrabarReservaBotado(titular,
            New ReservaBotadoParam With {.IdCliente = titular.IdCliente, .IdEmbarcacion = emb.IdEmbarcacion, .CantidadPasajeros = 2, .IdDestino = 1,
                                         .FechaHoraSalida = Today.AddHours(17), .FechaHoraLlegada = Today.AddHours(19)})
        ' With IdDestino set and no DestinoLibre, code 62 must not appear.
        Assert.DoesNotContain(sinTexto.Errores, Function(e) e.Codigo = 62)
        ' The count stays at one, so neither GrabarReservaBotado call saved a booking.
        Assert.Equal(1, New Brivitia.CysaBex.Cliente.Reservas().GetPorEmbarcacion(emb.IdEmbarcacion).Rows.Count)
    End Sub

    <Fact>
    Public Sub UnUsuarioConApostrofoGrabaUnaReserva()
        Dim emb As Embarcacion = ClienteConEmbarcacion("Reserva Dos")
        Dim titular As Cliente = emb.Clientes(0).Cliente
        ' Usuario.Actual is shared by every test in the collection, so its name is restored in
        ' Finally.
        Dim anterior As String = Brivitia.Entidades.Usuario.Actual.Nombre
        Brivitia.Entidades.Usuario.Actual.Nombre = "D'Angelo"
        Try
            Dim res As New Reserva With {.CantidadPasajeros = 2, .FechaHoraSalida = Today.AddHours(9), .FechaHoraLlegada = Today.AddHours(12), .DestinoLibre = "Rio",
                                         .Estado = Reserva.Estados.Alta, .Activo = True, .Usuario = "D'Angelo"}
            res.Embarcacion = emb
            res.Cliente = titular
            res.Timonel = titular
            res.DestinoENT.IdDestino = 1
            Call New Brivitia.CysaBex.Cliente.Reservas().Insertar(res)
            ' UsuarioAlta is read back and must keep the apostrophe unchanged.
            Assert.Equal("D'Angelo", BaseCysaBex.Consultar("SELECT UsuarioAlta FROM Reservas WHERE IdReserva = " & res.IdReserva).Rows(0)(0).ToString())
        Finally
            Brivitia.Entidades.Usuario.Actual.Nombre = anterior
        End Try
    End Sub

    <Fact>
    Public Sub UnaEmbarcacionSeRecibeYSeRetiraYElRetiroSeRechazaSiElClienteDebe()
        Dim emb As Embarcacion = ClienteConEmbarcacion("Retiro Uno")
        Dim reglas As New Brivitia.CysaBex.Cliente.Embarcaciones()
        ' Receiving the boat with situation ALTA must leave it in state ACTIVO.
        reglas.GrabarRecepcion(New Recepcion With {.Embarcacion = emb, .Fecha = Now, .IdUsuario = "admin", .Rayones = "N", .Parabrisas = "N", .CortaCorriente = "S",
                                                   .Propela = "N", .Botazos = "N", .Lonas = "N", .Otros = ""}, Embarcacion.Situaciones.ALTA.ToString, "D")
        Assert.Equal(Embarcacion.Estados.ACTIVO.ToString, BaseCysaBex.Consultar("SELECT Estado FROM Embarcaciones WHERE IdEmbarcacion = " & emb.IdEmbarcacion).Rows(0)(0).ToString)

        Dim idCliente As Long = emb.Clientes(0).IdCliente
        ' This parameter turns on the debt check that GrabarRetiro applies.
        BaseCysaBex.Ejecutar("INSERT INTO Parametros (IdEmpresa, IdParametro, ValorParametro) VALUES (1, 'RETIROCONTROLADEUDACLIENTE', 'AMBOS')")
        ' The receipt number and the client are both the client's id, so the receipt is unique per
        ' client; the open balance is 500.
        BaseCysaBex.Ejecutar("INSERT INTO CuentasCorrientes (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdCliente, Fecha, ImporteTotal, Saldo)" &
                             " VALUES (1, 'FACT', 'B', 1, @p0, @p1, @p2, 500, 500)", idCliente, idCliente, Today)
        Try
            Dim retiro As New Retiro With {.Embarcacion = emb, .Fecha = Now, .IdUsuario = "admin", .Tipo = "D", .idMotivoRetiro = 1, .IdCliente = idCliente,
                                           .Rayones = "N", .Parabrisas = "N", .CortaCorriente = "N", .Propela = "N", .Botazos = "N", .Lonas = "N", .Otros = ""}
            ' With a 500 balance, GrabarRetiro must throw a message naming that debt and write no
            ' Retiros row.
            Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() reglas.GrabarRetiro(retiro, Embarcacion.Situaciones.BAJA.ToString, "D", Retiro.ControlaDeuda.CLIENTE))
            Assert.Contains("tiene una deuda de 500", ex.Message)
            Assert.Equal(0, BaseCysaBex.Consultar("SELECT * FROM Retiros WHERE IdEmbarcacion = " & emb.IdEmbarcacion).Rows.Count)

            ' Once the balance is zero, the same withdrawal goes through: the boat becomes
            ' INACTIVO with situation BAJA, and its rack goes back to ALTA.
            BaseCysaBex.Ejecutar("UPDATE CuentasCorrientes SET Saldo = 0 WHERE IdCliente = @p0", idCliente)
            reglas.GrabarRetiro(retiro, Embarcacion.Situaciones.BAJA.ToString, "D", Retiro.ControlaDeuda.CLIENTE)
            Dim fila As DataRow = BaseCysaBex.Consultar("SELECT Estado, Situacion FROM Embarcaciones WHERE IdEmbarcacion = " & emb.IdEmbarcacion).Rows(0)
            Assert.Equal(Embarcacion.Estados.INACTIVO.ToString, fila("Estado").ToString)
            Assert.Equal(Embarcacion.Situaciones.BAJA.ToString, fila("Situacion").ToString)
            Assert.Equal(Cama.Estados.ALTA.ToString, BaseCysaBex.Consultar("SELECT Estado FROM Camas WHERE IdCama = " & emb.Cama.IdCama).Rows(0)(0).ToString)
        Finally
            ' The parameter row is removed even if an assert fails, so later withdrawals do not
            ' check debt.
            BaseCysaBex.Ejecutar("DELETE FROM Parametros WHERE IdParametro = 'RETIROCONTROLADEUDACLIENTE'")
        End Try
    End Sub

    <Fact>
    Public Sub UnServicioSeRegistraParaUnaEmbarcacion()
        Dim emb As Embarcacion = ClienteConEmbarcacion("Servicio Uno")
        ' These rows use fixed id 1, which the later price test also uses as its category.
        BaseCysaBex.Ejecutar("INSERT INTO RubrosServiciosEmbarcaciones (IdRubroServicioEmbarcacion, NombreRubroServicioEmbarcacion, Activo) VALUES (1, 'Mecanica', 1)")
        BaseCysaBex.Ejecutar("INSERT INTO ServiciosEmbarcaciones (IdServicioEmbarcacion, NombreServicioEmbarcacion, IdRubroServicioEmbarcacion, Precio, Activo) VALUES (1, 'Lavado', 1, 1500, 1)")
        ' Two washes at 1500 each give the 3000 total set on both the movement and its line.
        Dim mov As New MovimientoServicio With {.Fecha = Today, .Embarcacion = emb, .ImporteTotal = 3000D, .Usuario = "admin"}
        mov.MovimientosServiciosDetalles.Add(New MovimientoServicioDetalle With {.ServicioEmbarcacion = New Brivitia.CysaBex.Reglas.ServiciosEmbarcaciones().GetUno(1),
                                                                               .Cantidad = 2D, .Precio = 1500D, .ImporteTotal = 3000D})
        Call New Brivitia.CysaBex.Cliente.MovimientosServicios().Insertar(mov)

        ' The movement is read back by the id that Insertar set, and its boat, service name and
        ' total are compared.
        Dim leido As MovimientoServicio = New Brivitia.CysaBex.Cliente.MovimientosServicios().GetUno(mov.IdMovimientoServicio)
        Assert.Equal(emb.IdEmbarcacion, leido.Embarcacion.IdEmbarcacion)
        Assert.Equal("Lavado", leido.MovimientosServiciosDetalles.Single().ServicioEmbarcacion.NombreServicioEmbarcacion)
        Assert.Equal(3000D, leido.ImporteTotal)
    End Sub

    <Fact>
    Public Sub UnaBusquedaDeServiciosSeRepiteConElMismoFiltro()
        ' Id 3 keeps this category and service apart from the ids 1 and 2 used by the other tests.
        Call New Brivitia.CysaBex.Reglas.RubrosServiciosEmbarcaciones().Insertar(New RubroServicioEmbarcacion With {.IdRubroServicioEmbarcacion = 3, .NombreRubroServicioEmbarcacion = "Cuidado"})
        Dim reglas As New Brivitia.CysaBex.Reglas.ServiciosEmbarcaciones()
        reglas.Insertar(New ServicioEmbarcacion With {.IdServicioEmbarcacion = 3, .NombreServicioEmbarcacion = "Encerado", .IdRubroServicioEmbarcacion = 3, .Precio = 800D, .Activo = True})
        Dim filtro As New Brivitia.Entidades.Buscar With {.Columna = "NombreServicioEmbarcacion", .Valor = "Encerado"}
        Assert.Single(reglas.Buscar(filtro).Rows)
        ' The same filter object is used twice; the second search must still find exactly one row.
        Assert.Single(reglas.Buscar(filtro).Rows)
    End Sub

    <Fact>
    Public Sub UnPrecioConCentavosSeGrabaYSeCambiaConLaCulturaDelPais()
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' es-AR writes decimals with a comma, so 1500.5 and 1750.25 check that saving and updating
        ' do not lose the cents under that culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
        Try
            Dim servicio As New ServicioEmbarcacion With {.IdServicioEmbarcacion = 2, .NombreServicioEmbarcacion = "Pulido", .IdRubroServicioEmbarcacion = 1, .Precio = 1500.5D, .Activo = True}
            Dim reglas As New Brivitia.CysaBex.Reglas.ServiciosEmbarcaciones()
            reglas.Insertar(servicio)
            Assert.Equal(1500.5D, reglas.GetUno(2).Precio)
            servicio.Precio = 1750.25D
            reglas.Actualizar(servicio)
            Assert.Equal(1750.25D, reglas.GetUno(2).Precio)
        Finally
            ' The thread culture is restored so the tests that follow run under their usual
            ' culture.
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

End Class
