Imports Brivitia.CysaBex.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Launch bookings as the menu opens them. The program's validity date (the system record) is an expiry check that stays
''' in force: with no validity date shipped, a booking is refused and nothing is saved.
''' </summary>
<Collection("cysabexwin_win")>
Public Class ReservasTests

    <Fact>
    Public Sub UnaReservaDeBotadoSinValidezDelSistemaSeRechaza()
        ClienteConAccion(720, "Socio Reserva", 613)
        EmbarcacionEnGuarderia(930, "Albatros")
        Consultar("DELETE FROM EmbarcacionesClientes WHERE IdEmbarcacion = 930; INSERT INTO EmbarcacionesClientes (IdEmbarcacion, IdCliente, Tipo, ResponsableCargos, Activo) VALUES (930, 720, 'T', 1, 1)")
        Using mensajes As New Mensajes(), reservas = Abrir(Of ReservasDeBotado)("ReservasDeBotado")
            Dim cliente = Ctl(Of Brivitia.Controles.Buscador2)(reservas, "bscCodigoCliente")
            cliente.Text = "720"
            cliente.PresionarBoton()
            Dim grilla = Ctl(Of UltraGrid)(reservas, "dgvEmbarcaciones")
            grilla.ActiveRow = grilla.Rows(0)
            Ctl(Of ComboBox)(reservas, "cmbDestinos").SelectedIndex = 0
            Ctl(Of ToolStrip)(reservas, "tstBarra").Items("tsbGrabar").PerformClick()
            Assert.Contains(mensajes.Textos, Function(t) t.StartsWith("La Fecha es Mayor a la Validez del Sistema"))
            Assert.Equal(0, Consultar("SELECT IdReserva FROM Reservas WHERE IdEmbarcacion = 930").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UnCodigoQRQueNoEsDeUnTurnoSeMuestraComoError()
        Using mensajes As New Mensajes(), confirmar = Abrir(Of ConfirmarTurnoMovil)("ConfirmarTurnoMovil")
            Dim codigo = Ctl(Of TextBox)(confirmar, "txtCodigoQR")
            codigo.Text = "no es un turno"
            ' The reader ends each code with Enter, as the keyboard does.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(codigo, New Object() {New KeyEventArgs(Keys.Enter)})
            Dim mensaje = Ctl(Of Label)(confirmar, "lblMensajeError")
            Assert.StartsWith("Error leyendo código QR", mensaje.Text)
            Assert.Null(codigo.Tag)
        End Using
    End Sub

End Class
