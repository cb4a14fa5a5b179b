Imports Brivitia.CysaBex.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Launch bookings as the menu opens them. The program's validity date (the system record) is an expiry check that stays
''' in force: with no validity date shipped, a booking is refused and nothing is saved.
''' </summary>
<Collection("cysabexwin_win")>
Public Class ReservasTests

    ''' <summary>
    ''' A launch booking for a member's boat is refused with the validity message, and no booking
    ''' row is written.
    ''' </summary>
    <Fact>
    Public Sub UnaReservaDeBotadoSinValidezDelSistemaSeRechaza()
        SocioConEmbarcacion(720, "Socio Reserva", 613, 930, "Albatros")
        Using mensajes As New Mensajes(), reservas = Abrir(Of ReservasDeBotado)("ReservasDeBotado")
            Dim cliente = Ctl(Of Brivitia.Controles.Buscador2)(reservas, "bscCodigoCliente")
            cliente.Text = "720"
            cliente.PresionarBoton()
            Dim grilla = Ctl(Of UltraGrid)(reservas, "dgvEmbarcaciones")
            ' Setting the active row chooses the boat to book, which is the first boat listed for
            ' client 720.
            grilla.ActiveRow = grilla.Rows(0)
            Ctl(Of ComboBox)(reservas, "cmbDestinos").SelectedIndex = 0
            Ctl(Of ToolStrip)(reservas, "tstBarra").Items("tsbGrabar").PerformClick()
            ' Only the start of the message is matched, so any text that follows it, such as the
            ' dates, does not affect the check.
            Assert.Contains(mensajes.Textos, Function(t) t.StartsWith("La Fecha es Mayor a la Validez del Sistema"))
            ' Nothing is saved for boat 930 once the validity check refuses the booking.
            Assert.Equal(0, Consultar("SELECT IdReserva FROM Reservas WHERE IdEmbarcacion = 930").Rows.Count)
        End Using
    End Sub

    ''' <summary>
    ''' Text that is not a booking's code shows the read error on the label and leaves the box's Tag
    ''' unset.
    ''' </summary>
    <Fact>
    Public Sub UnCodigoQRQueNoEsDeUnTurnoSeMuestraComoError()
        Using mensajes As New Mensajes(), confirmar = Abrir(Of ConfirmarTurnoMovil)("ConfirmarTurnoMovil")
            Dim codigo = Ctl(Of TextBox)(confirmar, "txtCodigoQR")
            codigo.Text = "no es un turno"
            ' The reader ends each code with Enter, as the keyboard does.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(codigo, New Object() {New KeyEventArgs(Keys.Enter)})
            Dim mensaje = Ctl(Of Label)(confirmar, "lblMensajeError")
            Assert.StartsWith("Error leyendo código QR", mensaje.Text)
            ' The Tag stays Nothing after a failed read.
            Assert.Null(codigo.Tag)
        End Using
    End Sub

    ''' <summary>
    ''' At the kiosk a scanned card finds the member. The credential and the successful read are
    ''' stored even though the booking itself is refused.
    ''' </summary>
    <Fact>
    Public Sub EnElKioscoUnDNIEscaneadoEncuentraAlSocioGuardaSuCredencialYLaReservaSeRechazaPorLaValidez()
        SocioConEmbarcacion(740, "Socio Kiosco", 623, 940, "Cormoran")
        ' The stored credential and the read log for 740 are cleared, so the values checked at the
        ' end come from this run.
        Consultar("UPDATE Clientes SET IdentificacionCred = NULL WHERE IdCliente = 740; DELETE FROM BitacoraLecturasDNI WHERE IdCliente = 740")
        ' The reader types the card's "@" separators as double quotes.
        Dim codigo As String = String.Join(ControlChars.Quote, {"00512345678", "SOCIO", "KIOSCO", "M", "30000740", "A", "01/01/1980", "01/01/2015", "200"})
        Using mensajes As New Mensajes(), seleccion = Abrir(Of ReservasDeBotadoSeleccion)("ReservasDeBotadoSeleccion")
            ' The touch screen is opened by the DNI button below, so its handler is registered
            ' first. It searches the scanned text, takes the first boat, the second passenger
            ' count and the first destination, and then saves.
            AlAbrir(Of ReservasDeBotadoTactil)(Sub(kiosco)
                                                   Dim documento = Ctl(Of Brivitia.Controles.Buscador)(kiosco, "bscNroDocCliente")
                                                   documento.Text = codigo
                                                   documento.PresionarBoton()
                                                   Ctl(Of ComboBox)(kiosco, "cmbEmbarcaciones").SelectedIndex = 0
                                                   Ctl(Of ComboBox)(kiosco, "cmbCantidadPasajeros").SelectedIndex = 1
                                                   Ctl(Of ComboBox)(kiosco, "cmbDestinos").SelectedIndex = 0
                                                   Ctl(Of Button)(kiosco, "btnGrabar").PerformClick()
                                               End Sub)
            Ctl(Of Button)(seleccion, "btnIngresoConDNI").PerformClick()
            ' The validity check still refuses the booking made at the kiosk.
            Assert.Contains(mensajes.Textos, Function(t) t.StartsWith("La Fecha es Mayor a la Validez del Sistema"))
        End Using
        ' These reads come after both screens have closed. The credential and the logged read are
        ' saved even though the booking is refused, while no booking row exists for boat 940.
        Assert.Equal("00512345678", Consultar("SELECT IdentificacionCred FROM Clientes WHERE IdCliente = 740").Rows(0)(0).ToString())
        Assert.Equal(1, Consultar("SELECT IdCliente FROM BitacoraLecturasDNI WHERE IdCliente = 740 AND LecturaExitosa = 1").Rows.Count)
        Assert.Equal(0, Consultar("SELECT IdReserva FROM Reservas WHERE IdEmbarcacion = 940").Rows.Count)
    End Sub

    ''' <summary>
    ''' The express screen finds the boat, fills in its holder, takes the same member as helmsman,
    ''' and prints and saves an active booking for that member.
    ''' </summary>
    <Fact>
    Public Sub UnaReservaExpressSeGrabaParaLaEmbarcacionYSuUnicoTitular()
        SocioConEmbarcacion(750, "Socio Express", 625, 950, "Petrel Express")
        ' The member is also the helmsman, with a licence in force.
        Consultar("DELETE FROM TiposTimoneles WHERE IdTipoTimonel = 1; INSERT INTO TiposTimoneles (IdTipoTimonel, NombreTipoTimonel) VALUES (1, 'Timonel')")
        ' An expiry date one year ahead keeps the licence in force whatever day the test runs.
        Consultar("UPDATE Clientes SET IdTipoTimonel = 1, NumeroCarnetTimonel = 'T-750', FechaVtoCarnet = '" & Date.Today.AddYears(1).ToString("yyyy-MM-dd") & "' WHERE IdCliente = 750")
        ' With boat 950's bookings cleared, the row read at the end can only be the one this save
        ' creates.
        Consultar("DELETE FROM Reservas WHERE IdEmbarcacion = 950")
        Using mensajes As New Mensajes(), express = Abrir(Of ReservasDeBotadoExpress)("ReservasDeBotadoExpress")
            Dim embarcacion = Ctl(Of Brivitia.Controles.Buscador2)(express, "bscCodigoEmbarcacion")
            embarcacion.Text = "950"
            embarcacion.PresionarBoton()
            ' Searching the boat alone fills in the holder's name, with no client chosen.
            Assert.Equal("Socio Express", Ctl(Of Control)(express, "bscNombreCliente").Text)
            Dim timonel = Ctl(Of Brivitia.Controles.Buscador2)(express, "bscCodigoTimonel")
            timonel.Text = "750"
            timonel.PresionarBoton()
            Ctl(Of ComboBox)(express, "cmbDestinos").SelectedIndex = 0
            Dim impreso As String = Nothing
            ' The viewer's handler is registered only once BotadosPendientes opens, so the caption
            ' captured belongs to a viewer opened after that screen.
            AlAbrir(Of BotadosPendientes)(Sub(pendientes) AlAbrir(Of Brivitia.Win.VisorReportes)(Sub(visor) impreso = visor.Text))
            Ctl(Of Button)(express, "btnGrabar").PerformClick()
            Assert.Equal("Reserva Botado", impreso)
        End Using
        Dim reserva = Consultar("SELECT IdCliente, Estado FROM Reservas WHERE IdEmbarcacion = 950").Rows(0)
        ' Converting the values to strings makes the comparison independent of the column types:
        ' client 750, state ACTIVA.
        Assert.Equal({"750", "ACTIVA"}, reserva.ItemArray.Select(Function(v) v.ToString()).ToArray())
    End Sub

    ''' <summary>
    ''' A boat in BAJA that is received for its client then appears in that client's booking grid,
    ''' and booking it is refused by the validity check.
    ''' </summary>
    <Fact>
    Public Sub UnaEmbarcacionRecibidaSeListaParaReservarYLaReservaSeRechazaPorLaValidez()
        SocioConEmbarcacion(780, "Socio Recibido", 680, 9780, "Delfin")
        ' The boat starts out in BAJA, so its appearance in the grid below follows from the
        ' reception saved on this screen.
        Consultar("UPDATE Embarcaciones SET Situacion = 'BAJA' WHERE IdEmbarcacion = 9780")
        Using mensajes As New Mensajes(), recepcion = Abrir(Of RecepcionDeEmbarcaciones)("RecepcionDeEmbarcaciones")
            Dim codigo = Ctl(Of Brivitia.Controles.Buscador)(recepcion, "bscCodigoEmbarcacion")
            codigo.Text = "9780"
            codigo.PresionarBoton()
            Ctl(Of ComboBox)(recepcion, "cmbClientes").SelectedIndex = 0
            Ctl(Of ToolStrip)(recepcion, "tstBarra").Items("tsbGrabar").PerformClick()
        End Using
        Using mensajes As New Mensajes(), reservas = Abrir(Of ReservasDeBotado)("ReservasDeBotado")
            Dim cliente = Ctl(Of Brivitia.Controles.Buscador2)(reservas, "bscCodigoCliente")
            cliente.Text = "780"
            cliente.PresionarBoton()
            Dim grilla = Ctl(Of UltraGrid)(reservas, "dgvEmbarcaciones")
            ' Client 780 lists exactly one boat, the received one.
            Assert.Equal({"Delfin"}, grilla.Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreEmbarcacion").Value.ToString()))
            grilla.ActiveRow = grilla.Rows(0)
            Ctl(Of ComboBox)(reservas, "cmbDestinos").SelectedIndex = 0
            Ctl(Of ToolStrip)(reservas, "tstBarra").Items("tsbGrabar").PerformClick()
            Assert.Contains(mensajes.Textos, Function(t) t.StartsWith("La Fecha es Mayor a la Validez del Sistema"))
        End Using
    End Sub

    ''' <summary>
    ''' An active booking for today is launched from the board, and both the booking and its boat
    ''' end up BOTADO.
    ''' </summary>
    <Fact>
    Public Sub UnaReservaActivaDelDiaSeBota()
        SocioConEmbarcacion(790, "Socio Botado", 690, 9790, "Tiburon")
        ' Departure is set to 23:00 today with the booking active, so it belongs to the day the
        ' screen lists.
        Consultar("DELETE FROM Reservas WHERE IdReserva = 9790; INSERT INTO Reservas (IdReserva, IdEmbarcacion, IdCliente, FechaHoraSalida, Estado, Activo) VALUES (9790, 9790, 790, '" & Date.Today.ToString("yyyy-MM-dd") & " 23:00', 'ACTIVA', 1)")
        Using mensajes As New Mensajes(), botado = Abrir(Of Botado)("Botado")
            Dim grilla = Ctl(Of UltraGrid)(botado, "ugBotado")
            ' Single fails unless booking 9790 is listed exactly once.
            grilla.Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("IdReserva").Value.ToString() = "9790").Selected = True
            Ctl(Of Button)(botado, "btnBotar").PerformClick()
            Assert.Empty(mensajes.Textos)
        End Using
        Assert.Equal("BOTADO", Consultar("SELECT Estado FROM Reservas WHERE IdReserva = 9790").Rows(0)(0).ToString())
        ' Launching changes the boat's state as well as the booking's state.
        Assert.Equal("BOTADO", Consultar("SELECT Estado FROM Embarcaciones WHERE IdEmbarcacion = 9790").Rows(0)(0).ToString())
    End Sub

    ''' <summary>
    ''' A departure slot chosen for tomorrow at 10 is saved for the client's boat, with the type
    ''' picked in the dialog.
    ''' </summary>
    <Fact>
    Public Sub UnTurnoDeSalidaSeGrabaParaLaEmbarcacionDelCliente()
        SocioConEmbarcacion(795, "Socio Turno", 695, 9795, "Marlin")
        Consultar("DELETE FROM Turnos WHERE IdEmbarcacion = 9795")
        Using mensajes As New Mensajes(), turnos = Abrir(Of TurnosABM)("TurnosABM")
            Ctl(Of MonthCalendar)(turnos, "dtpFecha").SetDate(Date.Today.AddDays(1))
            Dim grilla = Ctl(Of UltraGrid)(turnos, "grdTurnos")
            ' The Hora cell is parsed from its text. First throws if no slot falls at hour 10 on
            ' the chosen day.
            grilla.ActiveRow = grilla.Rows.Cast(Of UltraGridRow)().First(Function(r) CDate(r.Cells("Hora").Value.ToString()).Hour = 10)
            ' The dialog opens from the toolbar button below, so its handler is registered first.
            AlAbrir(Of TurnosDLG)(Sub(dlg)
                                      Dim cliente = Ctl(Of Brivitia.Controles.Buscador)(dlg, "bscCodigoCliente")
                                      cliente.Text = "795"
                                      cliente.PresionarBoton()
                                      Dim barcos = Ctl(Of UltraGrid)(dlg, "dgvEmbarcaciones")
                                      barcos.ActiveRow = barcos.Rows(0)
                                      ' Index 1 of the slot types is the one the final check
                                      ' expects to be stored as S.
                                      Ctl(Of ComboBox)(dlg, "cmbTiposDeTurnos").SelectedIndex = 1
                                      Ctl(Of Button)(dlg, "btnAceptar").PerformClick()
                                  End Sub)
            Ctl(Of ToolStrip)(turnos, "tstBarra").Items("tsbReservaTurno").PerformClick()
            Assert.Empty(mensajes.Textos)
        End Using
        Dim turno = Consultar("SELECT IdCliente, IdTipoTurno FROM Turnos WHERE IdEmbarcacion = 9795").Rows(0)
        ' The saved slot holds client 795 and type S.
        Assert.Equal({"795", "S"}, turno.ItemArray.Select(Function(v) v.ToString()).ToArray())
    End Sub

End Class
