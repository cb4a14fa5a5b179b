Imports Brivitia.CysaBex.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The marina's daily operations as their menu entries open them.
''' </summary>
<Collection("cysabexwin_win")>
Public Class OperacionesTests

    ''' <summary>
    ''' Two boats share bed T-900 and both have an active booking today; the board gives the earlier
    ''' departure one state and the later one another.
    ''' </summary>
    <Fact>
    Public Sub ElTableroDePartidasNumeraLasReservasActivasDelDia()
        ' Today's date in ISO form goes into the departure times, so both bookings fall on the day
        ' the board shows whenever the test runs.
        Dim hoy As String = Date.Today.ToString("yyyy-MM-dd")
        ' Each setup statement deletes its ids before inserting them, so a rerun against the same
        ' database does not collide with rows from an earlier run.
        Consultar("DELETE FROM Camas WHERE IdCama = 900; INSERT INTO Camas (IdCama, CodigoCama, IdNave) VALUES (900, 'T-900', 1)")
        ' Both boats point at bed 900, the row inserted just above.
        Consultar("DELETE FROM Embarcaciones WHERE IdEmbarcacion IN (900, 901); INSERT INTO Embarcaciones (IdEmbarcacion, NombreEmbarcacion, IdCama) VALUES (900, 'Gaviota', 900); INSERT INTO Embarcaciones (IdEmbarcacion, NombreEmbarcacion, IdCama) VALUES (901, 'Albatros', 900)")
        ' Gaviota leaves at 08:00 and Albatros at 09:00, both ACTIVA. The checks below expect
        ' BOTANDO for the 08:00 one and EN ESPERA for the 09:00 one, so the departure hour decides
        ' which state each row gets.
        Consultar("DELETE FROM Reservas WHERE IdEmbarcacion IN (900, 901); INSERT INTO Reservas (IdReserva, IdEmbarcacion, FechaHoraSalida, Estado) VALUES (900, 900, '" & hoy & " 08:00', 'ACTIVA'); INSERT INTO Reservas (IdReserva, IdEmbarcacion, FechaHoraSalida, Estado) VALUES (901, 901, '" & hoy & " 09:00', 'ACTIVA')")
        Using mensajes As New Mensajes(), tablero = Abrir(Of TableroPartidas)("TableroPartidas")
            ' Rows are keyed by boat name. ToDictionary throws on a repeated key, so a second row
            ' for either boat fails the test here.
            Dim filas = Ctl(Of UltraGrid)(tablero, "dgvInfo").Rows.Cast(Of UltraGridRow)().
                        ToDictionary(Function(r) r.Cells("NombreEmbarcacion").Value.ToString(), Function(r) r.Cells("Estado").Value.ToString())
            Assert.Equal("BOTANDO", filas("Gaviota"))
            Assert.Equal("EN ESPERA", filas("Albatros"))
        End Using
    End Sub

    ''' <summary>
    ''' Choosing a boat and a client by code, picking a type and pressing associate leaves the link
    ''' both in the table and in the screen's grid.
    ''' </summary>
    <Fact>
    Public Sub UnClienteAsociadoAUnaEmbarcacionQuedaEnSuLista()
        ClienteConAccion(730, "Socio Asociado", 614)
        EmbarcacionEnGuarderia(940, "Gaviota Azul")
        Using mensajes As New Mensajes(), asociar = Abrir(Of EmbarcacionesClientes)("EmbarcacionesClientes")
            Dim embarcacion = Ctl(Of Brivitia.Controles.Buscador)(asociar, "bscCodigoEmbarcacion")
            embarcacion.Text = "940"
            embarcacion.PresionarBoton()
            Dim cliente = Ctl(Of Brivitia.Controles.Buscador)(asociar, "bscCodigoCliente")
            cliente.Text = "730"
            cliente.PresionarBoton()
            ' The first entry of the type combo is taken. The check below counts link rows and
            ' does not look at which type was saved.
            Ctl(Of ComboBox)(asociar, "cmbTipo").SelectedIndex = 0
            Ctl(Of Button)(asociar, "btnAsociar").PerformClick()
            ' Exactly one row must exist for the pair, so the same association is not saved twice.
            Assert.Equal(1, Consultar("SELECT Tipo FROM EmbarcacionesClientes WHERE IdEmbarcacion = 940 AND IdCliente = 730").Rows.Count)
            Assert.Contains("730", Ctl(Of UltraGrid)(asociar, "dgvAsociadas").Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("CodigoCliente").Value.ToString()))
        End Using
    End Sub

    ''' <summary>
    ''' Removing the boat's current client from the grid and then associating another one must leave
    ''' only the new client linked.
    ''' </summary>
    <Fact>
    Public Sub TrasQuitarOtroClienteDeLaListaSeAsociaElClienteElegido()
        ClienteConAccion(731, "Socio Quitado", 615)
        ClienteConAccion(732, "Socio Elegido", 616)
        EmbarcacionEnGuarderia(941, "Gaviota Gris")
        ' Client 731 starts out as the boat's active holder and is in charge of its charges, so
        ' the grid has a row to remove before 732 is added.
        Consultar("DELETE FROM EmbarcacionesClientes WHERE IdEmbarcacion = 941; INSERT INTO EmbarcacionesClientes (IdEmbarcacion, IdCliente, Tipo, ResponsableCargos, Activo) VALUES (941, 731, 'T', 1, 1)")
        Using mensajes As New Mensajes(), asociar = Abrir(Of EmbarcacionesClientes)("EmbarcacionesClientes")
            Dim embarcacion = Ctl(Of Brivitia.Controles.Buscador)(asociar, "bscCodigoEmbarcacion")
            embarcacion.Text = "941"
            embarcacion.PresionarBoton()
            Dim cliente = Ctl(Of Brivitia.Controles.Buscador)(asociar, "bscCodigoCliente")
            cliente.Text = "732"
            cliente.PresionarBoton()
            ' Row 0 is the only association set up for boat 941, the one for client 731.
            Ctl(Of UltraGrid)(asociar, "dgvAsociadas").Rows(0).Selected = True
            Ctl(Of Button)(asociar, "btnQuitar").PerformClick()
            Ctl(Of ComboBox)(asociar, "cmbTipo").SelectedIndex = 0
            Ctl(Of Button)(asociar, "btnAsociar").PerformClick()
        End Using
        ' This is read after the screen has closed. Only 732 may remain, so the removal of 731 has
        ' to reach the table and not just the grid. CLng makes the comparison independent of the
        ' column's integer type.
        Assert.Equal({732L}, Consultar("SELECT IdCliente FROM EmbarcacionesClientes WHERE IdEmbarcacion = 941").Rows.Cast(Of DataRow)().Select(Function(r) CLng(r(0))).ToArray())
    End Sub

    ''' <summary>
    ''' A service assigned to a boat is saved, its voucher opens in the report viewer, and the
    ''' stored movement carries quantity times price.
    ''' </summary>
    <Fact>
    Public Sub UnServicioAsignadoAUnaEmbarcacionSeGrabaYMuestraSuComprobante()
        EmbarcacionEnGuarderia(950, "Pelicano")
        Consultar("DELETE FROM ServiciosEmbarcaciones WHERE IdServicioEmbarcacion = 60; INSERT INTO ServiciosEmbarcaciones (IdServicioEmbarcacion, NombreServicioEmbarcacion, IdRubroServicioEmbarcacion, Precio, Activo) VALUES (60, 'Lavado', 61, 500, 1)")
        Consultar("DELETE FROM RubrosServiciosEmbarcaciones WHERE IdRubroServicioEmbarcacion = 61; INSERT INTO RubrosServiciosEmbarcaciones (IdRubroServicioEmbarcacion, NombreRubroServicioEmbarcacion, Activo) VALUES (61, 'Limpieza', 1)")
        Dim comprobante As String = Nothing
        Using mensajes As New Mensajes(), servicios = Abrir(Of AsignacionDeServicios)("AsignacionDeServicios")
            Dim embarcacion = Ctl(Of Brivitia.Controles.Buscador)(servicios, "bscCodigoEmbarcacion")
            embarcacion.Text = "950"
            embarcacion.PresionarBoton()
            Dim servicio = Ctl(Of Brivitia.Controles.Buscador)(servicios, "bscCodigoServicio")
            servicio.Text = "60"
            servicio.PresionarBoton()
            Dim cantidad = Ctl(Of Control)(servicios, "txtCantidad")
            ' Focus goes to the quantity, the text is typed, and then focus moves to the price and
            ' messages are pumped. This lets the events tied to leaving the quantity box run
            ' before the line is inserted.
            cantidad.Focus()
            cantidad.Text = "2"
            Ctl(Of Control)(servicios, "txtPrecio").Focus()
            Application.DoEvents()
            Ctl(Of Button)(servicios, "btnInsertar").PerformClick()
            ' The handler is registered before the save is pressed, so it is already in place when
            ' the save opens the viewer.
            AlAbrir(Of Brivitia.Win.VisorReportes)(Sub(visor) comprobante = visor.Text)
            Ctl(Of ToolStrip)(servicios, "tspBarraSuperior").Items("tsbGrabar").PerformClick()
            Assert.Equal("Asignación de Servicio", comprobante)
            Dim movimiento = Consultar("SELECT ImporteTotal FROM MovimientosServicios WHERE IdEmbarcacion = 950")
            ' 2 units at the price of 500 set up above give a total of 1000.
            Assert.Equal(1000D, CDec(movimiento.Rows(0)(0)))
        End Using
    End Sub

End Class
