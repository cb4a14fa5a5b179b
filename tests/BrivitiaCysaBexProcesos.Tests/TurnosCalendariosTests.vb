Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The turns report as its menu row opens it: the day's turns of the boat picked in its own filter.
''' </summary>
<Collection("cysabex_procesos")>
Public Class TurnosCalendariosTests

    <Fact>
    Public Sub ElInformeDeTurnosMuestraLosTurnosDelDiaDeLaEmbarcacionElegida()
        ' Two boats, so that a turn left out of the report shows the filter at work.
        Dim elegida = BaseProcesos.NuevaEmbarcacion("Turno " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim otra = BaseProcesos.NuevaEmbarcacion("Otro turno " & Guid.NewGuid().ToString("N").Substring(0, 6))
        For Each emb In {elegida, otra}
            ' One turn for each boat at 10:00 today, type B with state 1; the report is expected
            ' to name that state Pendiente.
            BaseCysaBex.Ejecutar("INSERT INTO TurnosCalendarios (IdTurnoUnico, IdAplicacion, IdEmbarcacion, NombreEmbarcacion, FechaDesde, IdTipoTurno, IdEstadoTurno) VALUES (@p0, 1, @p1, @p2, @p3, 'B', 1)",
                                 Guid.NewGuid().ToString("N"), emb.IdEmbarcacion, emb.NombreEmbarcacion, DateTime.Today.AddHours(10))
        Next

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfTurnosCalendarios")
            ' Ticking the filter alone does not pick a boat; the boat id is set on the lookup
            ' next.
            Ctl(Of CheckBox)(pantalla, "chbEmbarcacion").Checked = True
            ' What picking the boat in the code lookup leaves: its id in the lookup's Tag.
            Ctl(Of Control)(pantalla, "bscCodigoEmbarcacion").Tag = elegida.IdEmbarcacion
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            ' Lets pending window messages run before the grid is read.
            Application.DoEvents()

            ' A single row proves the other boat's turn was left out.
            Dim fila = Assert.Single(Ctl(Of UltraGrid)(pantalla, "ugDetalle").Rows.Cast(Of UltraGridRow)())
            Assert.Equal(elegida.NombreEmbarcacion, fila.Cells("NombreEmbarcacion").Value.ToString())
            Assert.Equal("Pendiente", fila.Cells("NombreEstadoTurno").Value.ToString())
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub TrasRefrescarLaEmbarcacionTildadaSinElegirOtraNoFiltra()
        Dim elegida = BaseProcesos.NuevaEmbarcacion("Turno " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim otra = BaseProcesos.NuevaEmbarcacion("Otro turno " & Guid.NewGuid().ToString("N").Substring(0, 6))
        For Each emb In {elegida, otra}
            BaseCysaBex.Ejecutar("INSERT INTO TurnosCalendarios (IdTurnoUnico, IdAplicacion, IdEmbarcacion, NombreEmbarcacion, FechaDesde, IdTipoTurno, IdEstadoTurno) VALUES (@p0, 1, @p1, @p2, @p3, 'B', 1)",
                                 Guid.NewGuid().ToString("N"), emb.IdEmbarcacion, emb.NombreEmbarcacion, DateTime.Today.AddHours(10))
        Next

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfTurnosCalendarios")
            Dim tilde = Ctl(Of CheckBox)(pantalla, "chbEmbarcacion")
            tilde.Checked = True
            Ctl(Of Control)(pantalla, "bscCodigoEmbarcacion").Tag = elegida.IdEmbarcacion
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            ' The refresh runs after a consult that was filtered by the chosen boat.
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbRefrescar").PerformClick()
            ' Ticked again with no boat picked: the report is of every boat, not of the one picked before.
            tilde.Checked = True
            ' The lookup's Tag is not set again before this consult.
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Application.DoEvents()

            Dim nombres = Ctl(Of UltraGrid)(pantalla, "ugDetalle").Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreEmbarcacion").Value.ToString()).ToList()
            ' Only the other boat's presence is checked, since with no filter turns from other
            ' tests may also appear and the row count is not fixed.
            Assert.Contains(otra.NombreEmbarcacion, nombres)
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

End Class
