Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Court bookings (Turnos, as the menu opens it): court 40 open from 8 to 10 with its rates; an owner chosen by name in
''' the owner booking dialog books the selected slot, which the grid shows with the owner's name, and the booking is
''' removed again.
''' </summary>
<Collection("sicap_win")>
Public Class TurnosTests

    Private Shared Function Slot(ByVal f As Form, ByVal horario As String) As UltraGridRow
        ' Slots are matched on the horarioGrabar text, such as "9:30"; Single fails if the grid
        ' lists that hour zero times or more than once.
        Return Ctl(Of UltraGrid)(f, "grdTurnos").Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("horarioGrabar").Value.ToString() = horario)
    End Function

    <Fact>
    Public Sub UnPropietarioReservaUnTurnoQueLaGrillaMuestraYSeQuita()
        SqlPrueba.Ejecutar("INSERT INTO TipoCancha (idTipoCancha, NombreTipoCancha) VALUES (40, 'Tenis')")
        ' Court 40 opens 8:00 to 10:00 and rate 400 covers the same hours, so the 9:30 slot lies
        ' inside both.
        SqlPrueba.Ejecutar("INSERT INTO Canchas (IdCancha, NombreCancha, Capacidad, habilitada, IdTipoCancha, horaUsoDesde, horausoHasta) VALUES (40, 'Cancha Central', 4, 1, 40, '8:00', '10:00')")
        SqlPrueba.Ejecutar("INSERT INTO tarifaCancha (idTarifa, horaDesde, horaHasta, idCancha, monto, MontoVisitante) VALUES (400, '8:00', '10:00', 40, 100, 150)")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ABMTurnos")
            Ctl(Of ComboBox)(f, "cmbCancha").SelectedValue = 40
            ' VB date literals put the month first, so this is 10 March 2025; the DoEvents below
            ' lets the grid reload for the chosen court and date.
            Ctl(Of MonthCalendar)(f, "dtpFEcha").SetDate(#3/10/2025#)
            Application.DoEvents()
            Slot(f, "9:30").Selected = True
            ' The lambda types a surname into the description finder, runs its search and accepts,
            ' so the selected slot is booked for the owner found.
            Using New Dialogo(Of Brivitia.SiCAP.Win.ReservaPropietario)(Sub(r)
                                                                          Dim b = Ctl(Of Brivitia.Controles.Buscador)(r, "bscDescripcion")
                                                                          b.Text = "Perez"
                                                                          b.PresionarBoton()
                                                                          Ctl(Of Button)(r, "btnAceptar").PerformClick()
                                                                      End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbReservaPropietario").PerformClick()
            End Using
            ' Read while the screen is still open, so the joined d.Mensajes can explain a missing
            ' row.
            Dim t = SqlPrueba.Consultar("SELECT idCliente, horario, fechaturno FROM TurnoCancha WHERE idCancha = 40")
            Assert.True(1 = t.Rows.Count, String.Join(" | ", d.Mensajes))
            Assert.Equal(7L, CLng(t.Rows(0)("idCliente")))
            Assert.Equal("9:30", t.Rows(0)("horario").ToString())
            ' Only the Date part is compared, so any time of day stored with the booking does not
            ' matter.
            Assert.Equal(#3/10/2025#, CDate(t.Rows(0)("fechaturno")).Date)
            ' The slot is looked up again after booking and must now show the owner in its cancha
            ' cell.
            Assert.StartsWith("Perez Dueño", Slot(f, "9:30").Cells("cancha").Value.ToString())

            ' The 9:30 slot is selected again so the removal applies to the booked slot.
            Slot(f, "9:30").Selected = True
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbQuitarReserva").PerformClick()
            Application.DoEvents()
            f.Close()
        End Using
        ' Checked after the screen closes: no booking for court 40 may remain.
        Assert.Equal(0, SqlPrueba.Consultar("SELECT * FROM TurnoCancha WHERE idCancha = 40").Rows.Count)
    End Sub

    ''' <summary>
    ''' An owner chosen by client code (707) in the owner booking dialog books the slot under the owner's client id (7).
    ''' </summary>
    <Fact>
    Public Sub UnPropietarioElegidoPorCodigoReservaConSuIdDeCliente()
        ' Type, court and rate use 41 and 410, so these rows never mix with the first test's,
        ' which are read by idCancha = 40.
        SqlPrueba.Ejecutar("INSERT INTO TipoCancha (idTipoCancha, NombreTipoCancha) VALUES (41, 'Padel')")
        SqlPrueba.Ejecutar("INSERT INTO Canchas (IdCancha, NombreCancha, Capacidad, habilitada, IdTipoCancha, horaUsoDesde, horausoHasta) VALUES (41, 'Cancha Norte', 4, 1, 41, '8:00', '10:00')")
        SqlPrueba.Ejecutar("INSERT INTO tarifaCancha (idTarifa, horaDesde, horaHasta, idCancha, monto, MontoVisitante) VALUES (410, '8:00', '10:00', 41, 100, 150)")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ABMTurnos")
            Ctl(Of ComboBox)(f, "cmbCancha").SelectedValue = 41
            Ctl(Of MonthCalendar)(f, "dtpFEcha").SetDate(#3/11/2025#)
            Application.DoEvents()
            ' 8:30 lies inside both the 8:00 to 10:00 opening and the rate range.
            Slot(f, "8:30").Selected = True
            Using New Dialogo(Of Brivitia.SiCAP.Win.ReservaPropietario)(Sub(r)
                                                                          ' This time the code finder gets 707, and the
                                                                          ' booking must still be stored under client id 7,
                                                                          ' not under the code.
                                                                          Dim b = Ctl(Of Brivitia.Controles.Buscador)(r, "bscCodigo")
                                                                          b.Text = "707"
                                                                          b.PresionarBoton()
                                                                          Ctl(Of Button)(r, "btnAceptar").PerformClick()
                                                                      End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbReservaPropietario").PerformClick()
            End Using
            f.Close()
            Dim t = SqlPrueba.Consultar("SELECT idCliente FROM TurnoCancha WHERE idCancha = 41")
            Assert.True(1 = t.Rows.Count, String.Join(" | ", d.Mensajes))
            Assert.Equal(7L, CLng(t.Rows(0)("idCliente")))
        End Using
    End Sub

End Class
