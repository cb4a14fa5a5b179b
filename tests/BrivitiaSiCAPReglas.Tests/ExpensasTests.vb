Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

<Collection("sicap")>
Public Class ExpensasTests

    <Fact>
    Public Sub LoteConSuPropietarioYUnAdicional()
        ' Coefficient 10, with address Manzana 1 and cadastre C-1 taken from NuevoInmueble.
        Dim lote = NuevoInmueble(10)
        Call New Inmuebles().Insertar(lote)
        Dim idCliente = NuevoPropietario("Dueño Lote")
        Call New InmueblesPropietarios().Insertar(New InmueblePropietario With {.IdInmueble = lote.IdInmueble, .idCliente = idCliente, .Expensas = True})
        Dim adicional As New Adicional With {.IdAdicional = CInt(Siguiente()), .NombreAdicional = "Seguridad", .Monto = 500, .Activo = True, .CantidadMeses = 0, .CantidadCuotas = 0}
        Call New Adicionales().Insertar(adicional)
        ' The lot's own amount, 750, differs from the extra charge's 500, and the read below
        ' expects the lot's amount back.
        Call New InmueblesAdicionales().Insertar(New InmuebleAdicional With {.IdInmueble = lote.IdInmueble, .IdAdicional = adicional.IdAdicional, .Monto = 750})

        Assert.Equal("Dueño Lote", New InmueblesPropietarios().GetPropietario(lote.IdInmueble).Rows(0)("NombrePropietario"))
        Assert.Equal(750D, New InmueblesAdicionales().GetUno(lote.IdInmueble, adicional.IdAdicional).Monto)
        Assert.Equal("Manzana 1", New Inmuebles().GetUno(lote.IdInmueble).Direccion)

        ' The lot screen saves the lot it loaded: a changed address keeps the cadastre number.
        Dim leido = New Inmuebles().GetUno(lote.IdInmueble)
        leido.Direccion = "Manzana 2"
        Call New Inmuebles().Actualizar(leido)
        ' SqlPrueba reads the column straight from the table, to check that Actualizar kept the
        ' stored cadastre number.
        Assert.Equal("C-1", SqlPrueba.Consultar("SELECT NumeroCatastro FROM Inmuebles WHERE IdInmueble = " & lote.IdInmueble).Rows(0)(0))
    End Sub

    ''' <summary>
    ''' The settlement as the settlement screen builds it: header and one expense line, one bill per lot with its
    ''' extra charge and infraction, the owner's account entry and its instalment.
    ''' </summary>
    <Fact>
    Public Sub LiquidacionMensualConCuentasDeLosPropietariosSeGeneraYSeBorra()
        ' A period beyond any other settlement these tests record, so GetUltimaLiquidacion is
        ' expected to return it.
        Const periodo As Integer = 203001
        Dim lote = NuevoInmueble(5)
        Call New Inmuebles().Insertar(lote)
        Dim idCliente = NuevoPropietario("Dueño Liquidado")
        Call New InmueblesPropietarios().Insertar(New InmueblePropietario With {.IdInmueble = lote.IdInmueble, .idCliente = idCliente, .Expensas = True})
        ' The infraction is dated within January 2030, before the settlement date, and charged to
        ' the same owner.
        Dim infraccion = NuevaInfraccionCargada(idCliente, #1/15/2030#)

        Dim liq As New Brivitia.SiCAP.Entidades.Liquidacion With {.PeriodoLiquidacion = periodo, .FechaLiquidacion = #2/1/2030#, .TotalLiquidacion = 100000}
        Dim det As New LiquidacionDetalle With {.PeriodoLiquidacion = periodo, .IdRubroConcepto = 1, .NombreRubroConcepto = "Servicios", .IdConcepto = 1,
                                                .NombreConcepto = "Limpieza", .ImporteConcepto = 100000, .ImprimeProveedor = True}
        det.Proveedor.IdProveedor = 1
        det.Proveedor.NombreProveedor = "Proveedor Uno"
        ' The header total, 100000, equals its single expense line.
        liq.LiquidacionDetalle.Add(det)
        ' The bill number is the period followed by the lot id padded to four digits. For example,
        ' period 203001 and lot 105 give 2030010105, which still fits in an Integer.
        Dim idExpensa As Integer = Integer.Parse(periodo & lote.IdInmueble.ToString("0000"))
        Dim exp As New Expensa With {.IdExpensa = idExpensa, .PeriodoLiquidacion = periodo, .IdInmueble = lote.IdInmueble, .CoefParticipacion = 5,
                                     .ExpensasInmueble = 5000, .PrimerVto = #2/10/2030#, .ImportePrimerVto = 5300, .SegundoVto = #2/28/2030#}
        ' The owner is loaded through Clientes, so the bill and the account entry carry the same
        ' client.
        exp.Propietario = New Brivitia.Reglas.Clientes().GetUno(idCliente)
        exp.Adicionales.Add(New ExpensaAdicional With {.IdExpensa = idExpensa, .IdAdicional = 100, .NombreAdicional = "Interés", .ImporteAdicional = 100})
        Dim ei As New ExpensaInfraccion With {.IdExpensa = idExpensa}
        ' Links the bill to the infraction recorded above, by its number.
        ei.IdMovimientoInfraccion.IdMovimientoInfraccion = infraccion
        exp.Infracciones.Add(ei)
        ' NumeroComprobante reuses the bill number, so the later queries on CuentasCorrientes find
        ' this entry. Its single instalment of 5300 matches ImportePrimerVto.
        Dim cc As New CuentaCorriente With {.IdSucursal = 1, .Letra = "X", .CentroEmisor = 1, .NumeroComprobante = idExpensa, .Fecha = #2/1/2030#,
                                            .FechaVencimiento = #2/28/2030#, .ImporteTotal = 5300, .Saldo = 5300, .Cliente = exp.Propietario,
                                            .Referencia = lote.IdInmueble.ToString, .CantidadCuotas = 1, .FechaActualizacion = Date.Now, .Usuario = "admin"}
        cc.TipoComprobante.IdTipoComprobante = "EXPENSA"
        cc.FormaPago.IdFormasPago = 3
        Dim cuota As New CuentaCorrientePago With {.IdSucursal = 1, .Letra = "X", .CentroEmisor = 1, .NumeroComprobante = idExpensa, .Cuota = 1,
                                                   .FechaEmision = #2/1/2030#, .FechaVencimiento = #2/28/2030#, .ImporteCuota = 5300, .SaldoCuota = 5300,
                                                   .CuentaCorriente = cc}
        cuota.TipoComprobante.IdTipoComprobante = "EXPENSA"

        ' The header, bills, account entries and instalments for the period are saved in one call.
        ' The last two arguments are the saving method and a label.
        Call New Liquidaciones().GrabarLiquidacionExpensaYMovimientos(periodo, liq, New List(Of Expensa) From {exp}, New List(Of CuentaCorriente) From {cc},
                                                                      New List(Of CuentaCorrientePago) From {cuota}, Brivitia.Entidades.Entidad.MetodoGrabacion.Automatica, "GeneracionLiquidacion")

        Assert.Equal(periodo, New Liquidaciones().GetUltimaLiquidacion())
        Assert.Equal(1, New Expensas().GetExpensas(periodo, lote.IdInmueble, idCliente).Rows.Count)
        ' The balance is read straight from the table and should equal the full 5300, since
        ' nothing has been paid.
        Dim saldo = SqlPrueba.Consultar("SELECT Saldo FROM CuentasCorrientes WHERE IdTipoComprobante = 'EXPENSA' AND NumeroComprobante = " & idExpensa)
        Assert.Equal(5300D, CDec(saldo.Rows(0)(0)))

        ' The extra charges and infractions to undo are fetched by period before the delete runs,
        ' while their rows still exist.
        Call New Expensas().EliminarExpensasLiquidacionyActMovimientos(periodo, New ExpensasAdicionales().GetAdicionalesBorrar(periodo),
                                                                       New ExpensasInfracciones().GetInfraccionesBorrar(periodo))

        Assert.Equal(0, New Expensas().GetExpensas(periodo, lote.IdInmueble, idCliente).Rows.Count)
        Assert.Equal(0, SqlPrueba.Consultar("SELECT * FROM CuentasCorrientes WHERE NumeroComprobante = " & idExpensa).Rows.Count)
        ' Removal is expected to reach the bills, the owner's account entries and the settlement
        ' header.
        Assert.Equal(0, SqlPrueba.Consultar("SELECT * FROM Liquidaciones WHERE PeriodoLiquidacion = " & periodo).Rows.Count)
    End Sub

    <Fact>
    Public Sub InformeDeAdicionalesTraeTodosLosPeriodosDelRango()
        Dim lote = NuevoInmueble(2)
        Call New Inmuebles().Insertar(lote)
        Dim propietario = New Brivitia.Reglas.Clientes().GetUno(NuevoPropietario("Dueño Informe"))
        ' Two consecutive periods give two bill numbers for the same lot, for example 2032010105
        ' and 2032020105 for lot 105.
        For Each periodo As Integer In {203201, 203202}
            Dim idExpensa As Integer = Integer.Parse(periodo & lote.IdInmueble.ToString("0000"))
            Call New Expensas().Insertar(New Expensa With {.IdExpensa = idExpensa, .PeriodoLiquidacion = periodo, .IdInmueble = lote.IdInmueble,
                                                           .Propietario = propietario, .PrimerVto = #2/10/2032#, .SegundoVto = #2/28/2032#})
            Call New ExpensasAdicionales().Insertar(New ExpensaAdicional With {.IdExpensa = idExpensa, .IdAdicional = 100, .NombreAdicional = "Interés", .ImporteAdicional = 100})
        Next

        ' The range is expected to include both end periods, with one extra charge per bill.
        Assert.Equal(2, New ExpensasAdicionales().GetAdicionalesInforme(203201, 203202, lote.IdInmueble).Rows.Count)
    End Sub

    ''' <summary>An infraction charged to an owner, as the infraction screen records it; returns its number.</summary>
    Private Shared Function NuevaInfraccionCargada(ByVal idCliente As Long, ByVal fecha As Date) As Integer
        Dim reglas As New MovimientosInfracciones()
        ' The next free number is taken before Insertar and kept on m, so the function can return
        ' it after saving.
        Dim m As New MovimientoInfraccion With {.IdMovimientoInfraccion = reglas.GetProximoCodigoMovimientoInfraccion(), .Fecha = fecha, .idCliente = idCliente,
                                                .ImporteTotal = 200, .TipoDocVisitante = "", .NroDocVisitante = 0, .PatenteVehiculo = "", .Ubicacion = "Lago",
                                                .Observacion = ""}
        ' One infraction at 200 gives a line total of 200, matching the header's ImporteTotal.
        Dim d As New MovimientoInfraccionDetalle With {.Cantidad = 1, .ImporteUnitario = 200, .ImporteTotal = 200}
        d.Infraccion.IdInfraccion = 1
        m.MovimientosInfraccionesDetalles.Add(d)
        reglas.Insertar(m)
        Return m.IdMovimientoInfraccion
    End Function

    <Fact>
    Public Sub InfraccionCargadaAUnPropietarioSeFacturaConLaProximaExpensa()
        Dim idCliente = NuevoPropietario("Dueño Infractor")
        Dim numero = NuevaInfraccionCargada(idCliente, #3/5/2031#)
        Dim reglas As New MovimientosInfracciones()

        ' The window ends at 11:59:59 PM so the whole last day of March counts. The infraction of
        ' 5 March falls inside it for period 203103.
        Dim paraLiquidar = reglas.GetParaLiquidacion(#3/1/2031#, #3/31/2031 11:59:59 PM#, 203103, idCliente)
        Assert.Equal(numero, CInt(paraLiquidar.Rows.Cast(Of DataRow).Single()("IdMovimientoInfraccion")))
        Assert.Equal(200D, reglas.GetUno(numero).ImporteTotal)
        ' An April window finds nothing for this owner.
        Assert.Empty(reglas.GetParaLiquidacion(#4/1/2031#, #4/30/2031#, 203104, idCliente).Rows)
    End Sub

End Class
