Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The charts and reports as their menu rows open them: what their chart or grid holds.
''' </summary>
<Collection("cysabex_procesos")>
Public Class InformesTests

    ''' <summary>A launch booking of the boat's holder for today from 10 to 14, saved as the booking screen saves it.</summary>
    Private Shared Function NuevaReserva(ByVal emb As Brivitia.CysaBex.Entidades.Embarcacion) As Brivitia.CysaBex.Entidades.Reserva
        ' The boat's single holder serves as both the booking's client and its helmsman.
        Dim titular = emb.Clientes.Single().Cliente
        ' The booking runs from 10:00 to 14:00 today, so reports filtered to today include it.
        Dim res As New Brivitia.CysaBex.Entidades.Reserva With {.CantidadPasajeros = 3, .FechaHoraSalida = Today.AddHours(10), .FechaHoraLlegada = Today.AddHours(14),
            .DestinoLibre = "Isla", .Estado = Brivitia.CysaBex.Entidades.Reserva.Estados.Alta, .Activo = True, .Usuario = "admin", .Embarcacion = emb, .Cliente = titular, .Timonel = titular}
        res.DestinoENT.IdDestino = 1
        Call New Brivitia.CysaBex.Cliente.Reservas().Insertar(res)
        Return res
    End Function

    Private Shared Function DatosDelGrafico(ByVal pantalla As Form) As DataTable
        Return DirectCast(Ctl(Of Infragistics.Win.UltraWinChart.UltraChart)(pantalla, "ucGrafico").Data.DataSource, DataTable)
    End Function

    <Fact>
    Public Sub ElGraficoDeEstadosDeEmbarcacionesCuentaLasDeLaSituacionAlta()
        BaseProcesos.NuevaEmbarcacion("Grafico " & Guid.NewGuid().ToString("N").Substring(0, 6))
        ' The expected total comes from the same rules call the chart reads. SUM(Cantidad) over
        ' its rows must then equal the chart's sum.
        Dim esperadas = CInt(New Brivitia.CysaBex.Cliente.Embarcaciones().GetPorEstados("ALTA").Compute("SUM(Cantidad)", ""))

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("EmbarcacionesEstadosGrafico")
            ' The check that the total is above zero keeps the test from passing when both sides
            ' are 0.
            Assert.True(esperadas > 0)
            Assert.Equal(esperadas, CInt(DatosDelGrafico(pantalla).Compute("SUM(Cantidad)", "")))
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub ElGraficoDeEstadosDeCamasCuentaLasOcupadas()
        BaseProcesos.NuevaEmbarcacion("Camas " & Guid.NewGuid().ToString("N").Substring(0, 6))

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("CamasEstadosGrafico")
            ' Exactly one OCUPADO row must exist, and it counts at least the rack the new boat was
            ' put in.
            Dim ocupadas = Assert.Single(DatosDelGrafico(pantalla).Select("Estado = 'OCUPADO'"))
            Assert.True(CInt(ocupadas("Cantidad")) > 0)
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub ElGraficoDeBotadosCuentaElBotadoDeLaHoraEnSuNave()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Botado " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim res = NuevaReserva(emb)
        ' The rack is joined to its nave because the chart groups launches by nave name.
        Dim nave = BaseCysaBex.Consultar("SELECT N.IdNave, N.NombreNave FROM Camas C INNER JOIN Naves N ON N.IdNave = C.IdNave WHERE C.IdCama = " & emb.Cama.IdCama).Rows(0)
        ' The booking is marked launched at 10:05 in that nave by direct SQL. 10:05 falls in the
        ' "10:00 a 11:00" column.
        BaseCysaBex.Ejecutar("UPDATE Reservas SET Estado = 'BOTADO', FechaHoraBotada = @p0, IdNave = @p1 WHERE IdReserva = @p2", Today.AddHours(10).AddMinutes(5), nave("IdNave"), res.IdReserva)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("EstadBotadoGrafico")
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Dim porNave = Assert.Single(DatosDelGrafico(pantalla).Select("NombreNave = '" & nave("NombreNave").ToString() & "'"))
            ' The check is >= 1 rather than = 1, because other bookings on the shared database may
            ' add launches to the same hour and nave.
            Assert.True(CInt(porNave("10:00 a 11:00")) >= 1)
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub ElInformeDeVencimientosMuestraLaDocumentacionVencida()
        Dim nombre = "Vence " & Guid.NewGuid().ToString("N").Substring(0, 6)
        BaseProcesos.TipoTimonel()
        Dim emb = BaseProcesos.NuevaEmbarcacion(nombre, Sub(c)
                                                           c.NumeroCarnetTimonel = "T-2"
                                                           c.TipoTimonel.IdTipoTimonel = 1
                                                           ' The licence expired three days ago, so the
                                                           ' VENCIDOS filter below must list it.
                                                           c.FechaVtoCarnet = Today.AddDays(-3)
                                                       End Sub)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfVencimientoDocumentacion")
            Ctl(Of ComboBox)(pantalla, "cmbVencidos").SelectedItem = "VENCIDOS"
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Application.DoEvents()

            Dim grilla = Ctl(Of UltraGrid)(pantalla, "ugDetalle")
            Dim fila = grilla.Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("NombreCliente").Value.ToString() = nombre)
            Assert.Equal(emb.NombreEmbarcacion, fila.Cells("NombreEmbarcacion").Value.ToString())
            ' Only the date part is compared, in case the stored value carries a time.
            Assert.Equal(Today.AddDays(-3), CDate(fila.Cells("FechaVtoCarnet").Value).Date)
        End Using
    End Sub

    <Fact>
    Public Sub ElInformeDeEmbarcacionesEnGuarderiaMuestraLaRecibidaConSuTitularYSeExportaAPdf()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Guarda " & Guid.NewGuid().ToString("N").Substring(0, 6))
        ' The reception is written by direct SQL: the boat's situation and today's date.
        BaseCysaBex.Ejecutar("UPDATE Embarcaciones SET Situacion = 'ENGUARDERIA', FechaRecepcion = @p0 WHERE IdEmbarcacion = @p1", Today, emb.IdEmbarcacion)
        Dim pdf = Path.Combine(Path.GetTempPath(), "cysabex_guarderia.pdf")
        ' The file is deleted first, so the read below proves the export wrote a new one.
        File.Delete(pdf)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfEmbarcacionesEnGuarderia")
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Application.DoEvents()

            ' The grid is bound to a DataSet whose Embarcaciones and Clientes tables both carry
            ' IdEmbarcacion.
            Dim datos = DirectCast(Ctl(Of UltraGrid)(pantalla, "ugDetalle").DataSource, DataSet)
            Assert.Single(datos.Tables("Embarcaciones").Select("IdEmbarcacion = " & emb.IdEmbarcacion))
            Dim titular = Assert.Single(datos.Tables("Clientes").Select("IdEmbarcacion = " & emb.IdEmbarcacion))
            Assert.Equal(emb.Clientes.Single().Cliente.NombreCliente, titular("NombreCliente").ToString())

            ' The export is clicked inside the scope that InversionistasTests.GuardarEn returns
            ' for pdf. That scope is disposed before the file is read.
            Using reloj = InversionistasTests.GuardarEn(pdf)
                DirectCast(Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsddExportar"), ToolStripDropDownButton).DropDownItems("tsmiAPDF").PerformClick()
            End Using
            Assert.Equal("%PDF", File.ReadAllText(pdf).Substring(0, 4))
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub ElInformeDeEmbarcacionesYClientesMuestraLaEmbarcacionConSuTitular()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Listado " & Guid.NewGuid().ToString("N").Substring(0, 6))

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfEmbarcacionesYClientes")
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Application.DoEvents()

            ' Names carry a GUID suffix and no quotes, so the Select filter text stays valid and
            ' matches only this boat.
            Dim filas = DirectCast(Ctl(Of UltraGrid)(pantalla, "ugDetalle").DataSource, DataTable).Select("NombreEmbarcacion = '" & emb.NombreEmbarcacion & "'")
            Assert.Equal(emb.Clientes.Single().Cliente.NombreCliente, Assert.Single(filas)("NombreCliente").ToString())
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub ElInformeDeReservasMuestraLaSalidaDelDia()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Reserva " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim titular = emb.Clientes.Single().Cliente
        NuevaReserva(emb)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfReservas")
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Application.DoEvents()

            Dim fila = Assert.Single(DirectCast(Ctl(Of UltraGrid)(pantalla, "ugDetalle").DataSource, DataTable).Select("NombreEmbarcacion = '" & emb.NombreEmbarcacion & "'"))
            Assert.Equal(titular.NombreCliente, fila("NombreCliente").ToString())
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub ElInformeDeAccionesMuestraCadaAccionConSusClientesEnColumnas()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Accionista " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim cliente = emb.Clientes.Single().Cliente
        ' The share is loaded through its rules to get the CodigoAccion the report shows.
        Dim accion = New Brivitia.CysaBex.Cliente.Acciones().GetUno(cliente.Acciones.Single().IdAccion)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfAcciones")
            Dim fila = Assert.Single(DirectCast(Ctl(Of UltraGrid)(pantalla, "ugDetalle").DataSource, DataTable).Select("IdAccion = " & accion.IdAccion))
            Assert.Equal(accion.CodigoAccion, fila("CodigoAccion").ToString())
            Assert.Equal(cliente.NombreCliente, fila("NombreCliente1").ToString())
            ' "T" is the holder type that NuevaEmbarcacion gives the client's share.
            Assert.Equal("T", fila("Tipo1").ToString())
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub ElInformeDeServiciosMuestraElServicioDelDia()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Servicio " & Guid.NewGuid().ToString("N").Substring(0, 6))
        ' A service of 420 at 9:00 today, so the report's default range can include it.
        Call New Brivitia.CysaBex.Cliente.MovimientosServicios().Insertar(
            New Brivitia.CysaBex.Entidades.MovimientoServicio With {.Fecha = Today.AddHours(9), .Embarcacion = emb, .ImporteTotal = 420D, .Usuario = "admin"})

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfServicios")
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Application.DoEvents()

            Dim fila = Assert.Single(DirectCast(Ctl(Of UltraGrid)(pantalla, "ugDetalle").DataSource, DataTable).Select("IdEmbarcacion = " & emb.IdEmbarcacion))
            Assert.Equal(420D, CDec(fila("ImporteTotal")))
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

End Class

''' <summary>
''' The audit of boat-client links: the link that saving a boat with its holder records.
''' </summary>
<Collection("cysabex_procesos")>
Public Class AuditoriaTests

    <Fact>
    Public Sub LaAuditoriaDeEmbarcacionesYClientesMuestraElAltaDelDia()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Auditado " & Guid.NewGuid().ToString("N").Substring(0, 6))

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfAuditoEmbarcacionesClientes")
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Application.DoEvents()

            Dim filas = DirectCast(Ctl(Of UltraGrid)(pantalla, "ugDetalle").DataSource, DataTable).Select("NombreEmbarcacion = '" & emb.NombreEmbarcacion & "'")
            Dim fila = Assert.Single(filas)
            Assert.Equal(emb.Clientes.Single().Cliente.NombreCliente, fila("NombreCliente").ToString())
            ' "A" is the operation recorded when the boat and its holder are first saved.
            Assert.Equal("A", fila("OperacionAuditoria").ToString())
        End Using
    End Sub

End Class
