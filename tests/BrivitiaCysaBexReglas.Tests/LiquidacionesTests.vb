Imports Brivitia.CysaBex.Entidades

''' <summary>
''' The monthly settlement as its screens call it through Brivitia.CysaBex.Cliente: charges generated and written to the
''' current accounts, their invoices, and the investors' earnings per share. The boats charged here
''' are of a category with amounts of their own (the shipped one has none), so other tests' boats
''' stay out of these periods.
''' </summary>
<Collection("cysabex")>
Public Class LiquidacionesTests

    ''' <summary>
    ''' The constructor makes sure this category's row exists with expenses 1000, rent 3000 and
    ''' admin costs 100, and every amount the settlement tests expect is built from these.
    ''' </summary>
    Private Const CategoriaConImportes As Integer = 20

    Public Sub New(ByVal bd As BaseCysaBex)
        ' xUnit builds a new instance for each test while the collection shares one database, so
        ' the row is inserted only when it is missing.
        If BaseCysaBex.Consultar("SELECT 1 FROM CategoriasEmbarcaciones WHERE IdCategoriaEmbarcacion = " & CategoriaConImportes).Rows.Count = 0 Then
            BaseCysaBex.Ejecutar("INSERT INTO CategoriasEmbarcaciones (IdCategoriaEmbarcacion, NombreCategoriaEmbarcacion, ImporteExpensas, ImporteAlquiler, ImporteGastosAdmin," &
                                 " ImporteGastosIntermAlq, PorcDescAlquiler) VALUES (@p0, 'Lancha 6m', 1000, 3000, 100, 0, 0)", CategoriaConImportes)
        End If
    End Sub

    ''' <summary>A client's boat of the category with amounts, with a rent discount of 10% in the period and a service done in it.</summary>
    Private Shared Function EmbarcacionConCargos(ByVal nombre As String, ByVal periodo As Integer) As Embarcacion
        ' Before its insert the client gets one new share as holder (T), so the share is saved
        ' together with the client.
        Dim cliente As Cliente = Datos.NuevoCliente(nombre)
        cliente.Acciones.Add(New AccionCliente With {.IdAccion = Datos.NuevaAccion().IdAccion, .Tipo = AccionCliente.TipoCliente.T.ToString})
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)
        Dim emb As Embarcacion = Datos.NuevaEmbarcacion("Barco de " & nombre, cliente, Datos.NuevaCama("L"))
        emb.CategoriaEmbarcacion.IdCategoriaEmbarcacion = CategoriaConImportes
        ' A 10% discount whose first and last periods are both the settled period: rent 3000
        ' becomes 2700 in it.
        emb.PorcDescAlquiler = 10D
        emb.PeriodoDesdeDescAlquiler = periodo
        emb.PeriodoHastaDescAlquiler = periodo
        Call New Brivitia.CysaBex.Cliente.Embarcaciones().Insertar(emb)
        ' The service falls on day 10 of the period. For 203001, 203001 \ 100 gives year 2030 and
        ' 203001 Mod 100 gives month 1, so its 250 is settled in that period.
        Call New Brivitia.CysaBex.Cliente.MovimientosServicios().Insertar(
            New MovimientoServicio With {.Fecha = New Date(periodo \ 100, periodo Mod 100, 10), .Embarcacion = emb, .ImporteTotal = 250D, .Usuario = "admin"})
        Return emb
    End Function

    Private Shared Function Fila(ByVal dt As DataTable, ByVal emb As Embarcacion) As DataRow
        ' Rows with a null IdEmbarcacion are skipped before the cast. Single fails unless exactly
        ' one row belongs to the boat, so a duplicated or missing charge breaks the test here.
        Return dt.Rows.Cast(Of DataRow)().Single(Function(r) Not IsDBNull(r("IdEmbarcacion")) AndAlso CLng(r("IdEmbarcacion")) = emb.IdEmbarcacion)
    End Function

    Private Shared Function CuentaCorriente(ByVal idCliente As Long, ByVal tipo As String) As DataTable
        ' This returns the client's current-account rows of one voucher type, and the tests read
        ' Saldo and FechaVencimiento from them.
        Return BaseCysaBex.Consultar("SELECT ImporteTotal, Saldo, Fecha, FechaVencimiento FROM CuentasCorrientes WHERE IdCliente = " & idCliente & " AND IdTipoComprobante = '" & tipo & "'")
    End Function

    ''' <summary>An add-on given to the rack (or client) of the column, as the add-ons per rack (per client) screen saves its whole list.</summary>
    Private Shared Sub AgregarAdicional(ByVal columna As String, ByVal id As Long, ByVal cantidad As Decimal, ByVal monto As Decimal)
        Dim reglas As New Brivitia.CysaBex.Reglas.AdicionalesLiquidacion()
        ' The new add-on takes the highest existing id plus one, so calls from different tests
        ' don't collide.
        Dim adicional As New AdicionalLiquidacion With {.IdAdicionalLiquidacion = reglas.GetCodigoMaximo() + 1, .NombreAdicionalLiquidacion = "Adicional " & columna,
                                                        .Monto = monto, .Activo = True, .CantidadMeses = 1}
        reglas.Insertar(adicional)
        If columna = "IdCama" Then
            Dim porCama As New Brivitia.CysaBex.Reglas.AdicionalesCamas()
            Dim lista As DataTable = porCama.GetAll(False)
            ' GetAll(False) returns the saved list. The new row gives, by position, the rack (or
            ' client) id, the add-on, its amount and its quantity, and the whole table is then
            ' saved back.
            lista.Rows.Add(id, adicional.IdAdicionalLiquidacion, monto, cantidad)
            porCama.GrabarAdicionalesCamas(lista)
        Else
            Dim porCliente As New Brivitia.CysaBex.Reglas.AdicionalesClientes()
            Dim lista As DataTable = porCliente.GetAll(False)
            lista.Rows.Add(id, adicional.IdAdicionalLiquidacion, monto, cantidad)
            porCliente.GrabarAdicionalesClientes(lista)
        End If
    End Sub

    <Fact>
    Public Sub LaLiquidacionDelPeriodoSeGeneraEnLasCuentasCorrientesYSeElimina()
        Const periodo As Integer = 203001
        Dim emb As Embarcacion = EmbarcacionConCargos("Liquida Uno", periodo)
        Dim idCliente As Long = emb.Clientes(0).IdCliente
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        ' Add-ons are 2 × 30 on the rack plus 1 × 15 on the client, which gives the 75 asserted
        ' below.
        AgregarAdicional("IdCama", emb.Cama.IdCama, 2D, 30D)
        AgregarAdicional("IdCliente", idCliente, 1D, 15D)

        Dim dt As DataTable = liquidaciones.GetNuevaLiquidacion(periodo, Nothing, 500D, False)
        Dim cargo As DataRow = Fila(dt, emb)
        Assert.Equal(1000D, CDec(cargo("ImporteExpensas")))
        Assert.Equal(2700D, CDec(cargo("ImporteAlquiler")))
        Assert.Equal(250D, CDec(cargo("ImporteServicios")))
        Assert.Equal(75D, CDec(cargo("ImporteTotalAdicionales")))
        ' 4125 in all: expenses 1000, rent 2700 after the 10% discount, the category's admin costs
        ' 100, service 250 and add-ons 75.
        Assert.Equal(1000D + 2700D + 100D + 250D + 75D, CDec(cargo("ImporteTotal")))

        ' The 500 of operating expenses passed here is read back from the saved settlement as
        ' TotalGastosOperativos.
        liquidaciones.GrabarLiquidacionYCargos(periodo, dt, 500D, 0D, 0D, 0D, Nothing)
        Assert.Equal(1, liquidaciones.GetFechaLiqExiste(periodo, Nothing).Rows.Count)
        Dim liq As Liquidacion = liquidaciones.GetUno(periodo)
        Assert.Equal(500D, liq.TotalGastosOperativos)
        Assert.True(liq.ProcesoAlquileres AndAlso liq.ProcesoExpensas)
        Assert.Equal(4125D, CDec(Fila(liquidaciones.GetLiquidacion(periodo, Nothing), emb)("ImporteTotal")))
        Assert.Equal(75D, CDec(BaseCysaBex.Consultar("SELECT ImporteTotalAdicionales FROM Cargos WHERE IdEmbarcacion = " & emb.IdEmbarcacion).Rows(0)(0)))
        Dim recupero As DataRow = CuentaCorriente(idCliente, "RECUPERO").Rows(0)
        ' RECUPERO gathers expenses, admin costs and add-ons: 1000 + 100 + 75 = 1175. Rent and the
        ' service get their own ALQUILER and SERVICIO entries.
        Assert.Equal(1175D, CDec(recupero("Saldo")))
        ' For period 203001 the test expects the due date on the 15th of the following month.
        Assert.Equal(New Date(2030, 2, 15), CDate(recupero("FechaVencimiento")))
        Assert.Equal(2700D, CDec(CuentaCorriente(idCliente, "ALQUILER").Rows(0)("Saldo")))
        Assert.Equal(250D, CDec(CuentaCorriente(idCliente, "SERVICIO").Rows(0)("Saldo")))
        ' Saving stamps the service with the period that settled it. Deleting the settlement sets
        ' it back to null, as the last assert checks.
        Assert.Equal(periodo, CInt(BaseCysaBex.Consultar("SELECT PeriodoLiquidacion FROM MovimientosServicios WHERE IdEmbarcacion = " & emb.IdEmbarcacion).Rows(0)(0)))
        Assert.Equal("RECUPERO", BaseCysaBex.Consultar("SELECT IdTipoComprobanteExpensa FROM Cargos WHERE IdEmbarcacion = " & emb.IdEmbarcacion).Rows(0)(0).ToString())

        ' Deleting must remove the settlement, every charge and current-account row of the client,
        ' and release the service.
        liquidaciones.EliminarLiquidacionYCargos(periodo, Nothing)
        Assert.Equal(0, liquidaciones.GetFechaLiqExiste(periodo, Nothing).Rows.Count)
        Assert.Equal(0, BaseCysaBex.Consultar("SELECT * FROM Cargos WHERE IdCliente = " & idCliente).Rows.Count)
        Assert.Equal(0, BaseCysaBex.Consultar("SELECT * FROM CuentasCorrientes WHERE IdCliente = " & idCliente).Rows.Count)
        Assert.True(IsDBNull(BaseCysaBex.Consultar("SELECT PeriodoLiquidacion FROM MovimientosServicios WHERE IdEmbarcacion = " & emb.IdEmbarcacion).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub LasEmbarcacionesDeDosFotosDeExpensasSeLeenUnaVezPorPeriodoConSuResponsable()
        ' A boat of the shipped category, which the settlements themselves leave out.
        Dim cliente As Cliente = Datos.NuevoCliente("Foto Uno")
        ' The client holds a share, and the boat stays in category 1 with its rack of shed 1.
        cliente.Acciones.Add(New AccionCliente With {.IdAccion = Datos.NuevaAccion().IdAccion, .Tipo = AccionCliente.TipoCliente.T.ToString})
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)
        Dim emb As Embarcacion = Datos.NuevaEmbarcacion("Barco Foto", cliente, Datos.NuevaCama("F"))
        Call New Brivitia.CysaBex.Cliente.Embarcaciones().Insertar(emb)
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        ' Expenses snapshots are requested for two consecutive periods with the last argument
        ' True, and the query below spans both.
        liquidaciones.GetNuevaLiquidacion(209901, Liquidacion.TipoLiquidacion.Expensas, 0D, True)
        liquidaciones.GetNuevaLiquidacion(209902, Liquidacion.TipoLiquidacion.Expensas, 0D, True)

        ' Only this boat's rows are kept, because the query returns every boat of the periods.
        Dim filas = New Brivitia.CysaBex.Reglas.Embarcaciones().GetLiquidacionesEmbarcaciones("Embarcaciones", 209901, 209902, Nothing).Rows.Cast(Of DataRow)().
            Where(Function(r) CLng(r("IdEmbarcacion")) = emb.IdEmbarcacion).ToList()
        ' The boat must appear once per period, and each row names its holder responsible for
        ' charges.
        Assert.Equal({209901, 209902}, filas.Select(Function(r) CInt(r("PeriodoLiquidacion"))).OrderBy(Function(p) p))
        Assert.All(filas, Sub(r) Assert.Equal("Foto Uno", r("NombreCliente").ToString()))
    End Sub

    <Fact>
    Public Sub LasFacturasDeCargosSeGeneranParaLaUltimaLiquidacionYSeEliminan()
        Const periodo As Integer = 203101
        Dim emb As Embarcacion = EmbarcacionConCargos("Factura Cargos", periodo)
        Dim idCliente As Long = emb.Clientes(0).IdCliente
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        AgregarAdicional("IdCliente", idCliente, 1D, 20D)
        ' The settlement is built and saved with every total at zero, since only the charges
        ' matter for invoicing.
        liquidaciones.GrabarLiquidacionYCargos(periodo, liquidaciones.GetNuevaLiquidacion(periodo, Nothing, 0D, False), 0D, 0D, 0D, 0D, Nothing)
        ' Invoicing works on the last settlement, so this period has to be the latest one saved.
        Assert.True(liquidaciones.GetUltimoPeriodoLiquidacion() >= periodo)

        ' 909.09 plus 190.91 is 1100, the expenses plus admin costs, and 190.91 is 21% of 909.09.
        ' The 909.09 is read back as TotalGastosNeto210.
        liquidaciones.GrabarFacturasDeCargos(periodo, 0D, 0D, 0D, 190.91D, 909.09D, 0D, 0D, liquidaciones.GetLiquidacionParaFacturar(periodo),
                                             Brivitia.Entidades.Entidad.MetodoGrabacion.Facturar, "GenerarFacturasDeCargos")
        Dim cargo As DataRow = Fila(liquidaciones.GetLiquidacionParaFacturar(periodo), emb)
        Assert.Equal("FACT-CYO", cargo("IdTipoComprobanteExpensa").ToString())
        ' The expenses invoice FACT-CYO adds the service and the client add-on: 1000 + 100 + 250 +
        ' 20 = 1370. Rent goes to a separate ePRE-FACT of 2700.
        Assert.Equal(1100D + 250D + 20D, CDec(cargo("ImporteTotalExpensas")))
        Assert.Equal("ePRE-FACT", cargo("IdTipoComprobanteAlquiler").ToString())
        Assert.Equal(2700D, CDec(cargo("ImporteTotalAlquiler")))
        ' After invoicing, the client has the FACT-CYO entry and no RECUPERO entry.
        Assert.Equal(0, CuentaCorriente(idCliente, "RECUPERO").Rows.Count)
        Assert.Equal(1370D, CDec(CuentaCorriente(idCliente, "FACT-CYO").Rows(0)("Saldo")))
        Dim liq As Liquidacion = liquidaciones.GetUno(periodo)
        Assert.Equal(Today, liq.FechaFacturado.Date)
        Assert.Equal(909.09D, liq.TotalGastosNeto210)

        ' Deleting the invoices must clear both voucher types on the charge, remove the client's
        ' sales and FACT-CYO entry, and reset FechaFacturado to Date.MinValue.
        liquidaciones.EliminarFacturasDeCargos(periodo, Brivitia.Entidades.Entidad.MetodoGrabacion.Eliminar, "GenerarFacturasDeCargos")
        cargo = Fila(liquidaciones.GetLiquidacionParaFacturar(periodo), emb)
        Assert.True(IsDBNull(cargo("IdTipoComprobanteExpensa")) AndAlso IsDBNull(cargo("IdTipoComprobanteAlquiler")))
        Assert.Equal(0, BaseCysaBex.Consultar("SELECT * FROM Ventas WHERE IdCliente = " & idCliente).Rows.Count)
        Assert.Equal(0, CuentaCorriente(idCliente, "FACT-CYO").Rows.Count)
        Assert.Equal(Date.MinValue, liquidaciones.GetUno(periodo).FechaFacturado)
    End Sub

    <Fact>
    Public Sub LasGananciasDeInversionistasSeCalculanPorAccionYSeGeneran()
        Const periodo As Integer = 203201
        ' These plain INSERTs need both category ids to be absent. The 30-foot category weighs 2
        ' against 1 for the 22-foot one.
        BaseCysaBex.Ejecutar("INSERT INTO CategoriasAcciones (IdCategoriaAccion, NombreCategoriaAccion, Pies, CoeficienteDistribucionExpensas) VALUES (22, 'Cama 22 pies', 22, 1)")
        BaseCysaBex.Ejecutar("INSERT INTO CategoriasAcciones (IdCategoriaAccion, NombreCategoriaAccion, Pies, CoeficienteDistribucionExpensas) VALUES (30, 'Cama 30 pies', 30, 2)")
        Dim inversor As Cliente = Datos.NuevoCliente("Inversor Uno")
        ' SaldoAcciones 3 matches the three shares added below: two of 22 feet and one of 30 feet.
        inversor.SaldoAcciones = 3
        inversor.FechaFirmaMandato = New Date(2029, 1, 1)
        For Each categoria As Integer In {22, 22, 30}
            Dim accion As Accion = Datos.NuevaAccion(categoria)
            inversor.Acciones.Add(New AccionCliente With {.IdAccion = accion.IdAccion, .Tipo = AccionCliente.TipoCliente.T.ToString})
        Next
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(inversor)
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        Dim nueva As DataTable = liquidaciones.GetNuevaLiquidacion(periodo, Liquidacion.TipoLiquidacion.Expensas, 500D, True)
        ' Besides the 500 of operating expenses, 3000 is the collected amount that the investors'
        ' earnings split.
        liquidaciones.GrabarLiquidacionYCargos(periodo, nueva, 500D, 3000D, 0D, 0D, Liquidacion.TipoLiquidacion.Expensas)
        Assert.True(liquidaciones.ExisteFoto(periodo, Liquidacion.TipoLiquidacion.Expensas))

        Dim detalle As DataTable = liquidaciones.GetLiquidacionParaInversionistas(periodo, True)
        Dim pagos As Brivitia.CysaBex.Reglas.Liquidaciones.GetPagoInversionistaPorAccionResult = liquidaciones.GetPagoInversionistaPorAccion(periodo, True, detalle)
        ' Existe stays False until earnings are generated for the period.
        Assert.False(pagos.Existe)
        Dim por22 As DataRow = pagos.Datos.Select("Pies = 22")(0)
        Dim por30 As DataRow = pagos.Datos.Select("Pies = 30")(0)
        ' (3000 collected - 500 of operating expenses) over 2 shares of coefficient 1 and 1 of coefficient 2.
        Assert.Equal(2D, CDec(por22("CantidadAcciones")))
        ' 2500 split over weights 1 + 1 + 2 = 4 gives 625 for each 22-foot share and 1250 for the
        ' single 30-foot share.
        Assert.Equal(625D, CDec(por22("LiquidoPorAccion")))
        Assert.Equal(1250D, CDec(por30("LiquidoPorAccion")))
        Assert.Equal(1250D, CDec(por30("LiquidoTotalPorPies")))

        For Each r As DataRow In detalle.Rows
            If CLng(r("IdCliente")) <> inversor.IdCliente Then Continue For
            ' Each of the investor's rows gets CantAcciones × the per-share amount of its length,
            ' where LargoAccion picks the 22 or 30 row of the result.
            r("ImporteTotalInversionista") = CDec(r("CantAcciones")) * CDec(pagos.Datos.Select("Pies = " & CDec(r("LargoAccion")))(0)("LiquidoPorAccion"))
        Next
        ' Generating posts LIQUIDO vouchers: 2 × 625 + 1250 = 2500 in the settlement detail and
        ' -2500 of balance in the current account.
        liquidaciones.GrabarGananciasAInversionistas(periodo, detalle, pagos.Datos, Brivitia.Entidades.Entidad.MetodoGrabacion.Automatica, "GenerarGananciasAInversionistas")
        Dim ganancias As DataRow() = liquidaciones.GetLiquidacionParaInversionistas(periodo, False).Select("IdCliente = " & inversor.IdCliente)
        Assert.Equal(2500D, ganancias.Sum(Function(r) CDec(r("ImporteTotalInversionista"))))
        Assert.All(ganancias, Sub(r) Assert.Equal("LIQUIDO", r("IdTipoComprobanteInversionista").ToString()))
        Assert.Equal(-2500D, CDec(BaseCysaBex.Consultar("SELECT SUM(Saldo) FROM CuentasCorrientes WHERE IdTipoComprobante = 'LIQUIDO' AND IdCliente = " & inversor.IdCliente).Rows(0)(0)))
        ' After generation the per-share result reports Existe, and the payment date is stamped
        ' with today.
        Assert.True(liquidaciones.GetPagoInversionistaPorAccion(periodo, False, detalle).Existe)
        Assert.Equal(Today, liquidaciones.GetUno(periodo).FechaPagoGanancias.Date)

        ' Removing the earnings must clear the voucher type on every row of the investor, turn
        ' Existe back to False and delete the LIQUIDO sales.
        liquidaciones.EliminarGananciasAInversionistas(periodo, Brivitia.Entidades.Entidad.MetodoGrabacion.Manual, "GenerarGananciasAInversionistas")
        Assert.All(liquidaciones.GetLiquidacionParaInversionistas(periodo, False).Select("IdCliente = " & inversor.IdCliente),
                   Sub(r) Assert.True(IsDBNull(r("IdTipoComprobanteInversionista"))))
        Assert.False(liquidaciones.GetPagoInversionistaPorAccion(periodo, False, detalle).Existe)
        Assert.Equal(0, BaseCysaBex.Consultar("SELECT * FROM Ventas WHERE IdTipoComprobante = 'LIQUIDO' AND IdCliente = " & inversor.IdCliente).Rows.Count)

        ' Deleting the settlement also drops its expenses snapshot.
        liquidaciones.EliminarLiquidacionYCargos(periodo, Liquidacion.TipoLiquidacion.Expensas)
        Assert.False(liquidaciones.ExisteFoto(periodo, Liquidacion.TipoLiquidacion.Expensas))
    End Sub

    <Fact>
    Public Sub LosCargosDeUnPeriodoSonSoloLosDeEsePeriodo()
        ' Both periods are cleaned first, so rows left by an interrupted run can't clash with the
        ' fixed ids inserted next.
        BaseCysaBex.Ejecutar("DELETE FROM Cargos WHERE PeriodoLiquidacion IN (204101, 204102)")
        BaseCysaBex.Ejecutar("INSERT INTO Cargos (IdCargo, PeriodoLiquidacion, IdCliente, ImporteTotal) VALUES (904101, 204101, 1, 10), (904102, 204102, 1, 20)")
        Try
            Dim cargos As DataTable = New Brivitia.CysaBex.Cliente.Cargos().GetAll(204101)
            ' Only the 204101 charge is expected. The 204102 row must not leak into the period.
            Assert.Equal({904101}, cargos.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("IdCargo"))))
        Finally
            ' The cleanup runs even when the assert fails, so the fixed ids can be reused.
            BaseCysaBex.Ejecutar("DELETE FROM Cargos WHERE PeriodoLiquidacion IN (204101, 204102)")
        End Try
    End Sub

    <Fact>
    Public Sub UnaCompraPasadaALaLiquidacionSeSumaALosGastosOperativosYSeRevierte()
        BaseCysaBex.Ejecutar("INSERT INTO Proveedores (IdProveedor, NombreProveedor, TipoDocProveedor, NroDocProveedor) VALUES (1, 'Limpieza SA', 'CUIT', 30111111110)")
        ' The purchase line is of 1000 with nothing applied yet, so its whole 1000 is still in
        ' MontoSaldo.
        BaseCysaBex.Ejecutar("INSERT INTO ComprasProductos (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdProveedor, Orden, IdConcepto, Importe, Alicuota," &
                             " MontoAplicado, MontoSaldo) VALUES (1, 'FACTPROV', 'A', 1, 77, 1, 1, 5, 1000, 21, 0, 1000)")
        Dim reglas As New Brivitia.CysaBex.Reglas.ComprasLiquidacion()
        ' The pending total is read first, since parts from other tests may still be waiting.
        Dim antes As Decimal = reglas.GetTotalComprasLiquidaciones()
        Dim parte As ComprasLiquidacion = Datos.ParteDeCompra(77, 1, 5, 400D)

        ' Passing 400 of the 1000 line must raise the pending total by 400 and leave 600 of
        ' balance on the line.
        reglas.GrabaMovimientosLiquidaciones(New List(Of ComprasLiquidacion) From {parte})
        Assert.Equal(antes + 400D, reglas.GetTotalComprasLiquidaciones())
        Dim linea As DataRow = BaseCysaBex.Consultar("SELECT MontoAplicado, MontoSaldo FROM ComprasProductos WHERE NumeroComprobante = 77").Rows(0)
        Assert.Equal(400D, CDec(linea("MontoAplicado")))
        Assert.Equal(600D, CDec(linea("MontoSaldo")))

        parte.OrdenLiquidacion = 1
        ' The same part, now with OrdenLiquidacion 1, is reverted. The pending total and the
        ' line's balance must go back to their values from before it was passed.
        reglas.RevierteMovimientosLiquidaciones(New List(Of ComprasLiquidacion) From {parte})
        Assert.Equal(antes, reglas.GetTotalComprasLiquidaciones())
        Assert.Equal(1000D, CDec(BaseCysaBex.Consultar("SELECT MontoSaldo FROM ComprasProductos WHERE NumeroComprobante = 77").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub PasarComprasAUnaLiquidacionDeExpensasConservaLosImportesQueNoRecalcula()
        Const periodo As Integer = 204201
        ' Only the expenses process is marked. The test expects the amounts 7, 3 and 5 to survive
        ' a purchase pass that doesn't recompute them.
        BaseCysaBex.Ejecutar("INSERT INTO Liquidaciones (PeriodoLiquidacion, FechaLiquidacion, TotalExpensas, TotalExpensaAdicionalEslora, TotalExpensaAdicionalAlturaTotal," &
                             " ImporteGananciasAdicPorAccion, ImporteAdicionalPorAccionOtros, ProcesoAlquileres, ProcesoExpensas) VALUES (@p0, @p1, 0, 2, 5, 7, 3, 0, 1)", periodo, Today)
        Dim compras As New Brivitia.CysaBex.Reglas.ComprasLiquidacion()
        Try
            ' The last saved state of the period is saved back unchanged as an expenses-type pass.
            compras.GuardarLiquidacion(compras.GetUltimaLiquidacion(periodo), periodo, Liquidacion.TipoLiquidacion.Expensas)
            Dim liq As Liquidacion = New Brivitia.CysaBex.Cliente.Liquidaciones().GetUno(periodo)
            Assert.Equal(7D, liq.ImporteGananciasAdicPorAccion)
            Assert.Equal(3D, liq.ImporteAdicionalPorAccionOtros)
            Assert.Equal(5D, liq.TotalExpensaAdicionalAlturaTotal)
        Finally
            ' This removes the settlement even when an assert fails, so the fixed period can be
            ' reused.
            compras.EliminarLiquidacion(periodo, Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub LaLiquidacionPorCamaRepartePorCamaLasComprasDeSuNaveYSeElimina()
        Const periodo As Integer = 203301
        ' Shed 2 owns the common area NAVE2, and all 900 of purchase 88 is distributed to that
        ' area.
        BaseCysaBex.Ejecutar("INSERT INTO Naves (IdNave, CodigoNave, NombreNave) VALUES (2, 'N2', 'Nave 2')")
        BaseCysaBex.Ejecutar("INSERT INTO AreasComunes (IdAreaComun, NombreAreaComun, IdNave, Nave) VALUES ('NAVE2', 'Nave 2', 2, 1)")
        BaseCysaBex.Ejecutar("INSERT INTO CategoriasCamas (IdCategoriaCama, NombreCategoriaCama, NombreCategoria, ImporteAlquiler, Color, Largo, TasaMunicipal) VALUES (2, 'Nave 2', 'Nave 2', 0, 0, 7, 1)")
        BaseCysaBex.Ejecutar("INSERT INTO Proveedores (IdProveedor, NombreProveedor, TipoDocProveedor, NroDocProveedor) VALUES (2, 'Mantenimiento SRL', 'CUIT', 30222222220)")
        BaseCysaBex.Ejecutar("INSERT INTO RubrosConceptos (IdRubroConcepto, NombreRubroConcepto) VALUES (1, 'Mantenimiento')")
        BaseCysaBex.Ejecutar("INSERT INTO Conceptos (IdConcepto, IdRubroConcepto, NombreConcepto) VALUES (6, 1, 'Pintura')")
        BaseCysaBex.Ejecutar("INSERT INTO ComprasProductos (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdProveedor, Orden, IdConcepto, Importe, Alicuota," &
                             " MontoAplicado, MontoSaldo) VALUES (1, 'FACTPROV', 'A', 1, 88, 2, 1, 6, 900, 21, 0, 900)")
        BaseCysaBex.Ejecutar("INSERT INTO ComprasDistribucionExpensas (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdProveedor, IdAreaComun, Importe)" &
                             " VALUES (1, 'FACTPROV', 'A', 1, 88, 2, 'NAVE2', 900)")
        Dim sinPosesion As Cliente = Datos.NuevoCliente("Sin Posesion")
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(sinPosesion)
        ' The parameter names a separate client for racks without possession. The rack here is
        ' held, so its own holder is expected on the charge instead.
        BaseCysaBex.Ejecutar("INSERT INTO Parametros (IdEmpresa, IdParametro, ValorParametro) VALUES (1, 'CAMASCLIENTEPARASINPOSESION', @p0)", sinPosesion.IdCliente.ToString())
        Try
            ' As a rack of shed 2, Datos saves it as held since today, which places it among the
            ' held racks that share the shed's purchases.
            Dim cama As Cama = Datos.NuevaCama("N2", 2, 2)
            Dim titular As Cliente = Datos.NuevoTitular("Titular Nave Dos", cama)
            Dim compras As New Brivitia.CysaBex.Reglas.ComprasLiquidacion()
            Dim parte As ComprasLiquidacion = Datos.ParteDeCompra(88, 2, 6, 600D)
            ' 600 of the 900 line is passed to the settlement.
            compras.GrabaMovimientosLiquidaciones(New List(Of ComprasLiquidacion) From {parte})
            ' The rack's add-on comes to 3 × 15 = 45.
            AgregarAdicional("IdCama", cama.IdCama, 3D, 15D)

            Dim ds As DataSet = compras.GetMovimientosLiquidacion(periodo, Nothing)
            Dim porCama As DataRow = ds.Tables("CargosClientesCamas").Select("IdCama = " & cama.IdCama).Single()
            Assert.Equal(titular.IdCliente, CLng(porCama("IdCliente")))
            ' The rack receives all 600 passed, charged to its titular.
            Assert.Equal(600D, CDec(porCama("importe")))
            Assert.Equal(45D, CDec(porCama("ImporteTotalAdicionales")))
            Assert.Equal(600D, CDec(ds.Tables("LiquidacionDetalle").Select("Proveedor = 'Mantenimiento SRL'").Single()("Importe")))

            compras.GuardarLiquidacion(ds, periodo, Nothing)
            Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
            Assert.Equal(1, liquidaciones.GetFechaLiqExiste(periodo, Nothing).Rows.Count)
            ' ImporteExpensaAdicionalEslora is subtracted so that the check covers only expenses
            ' plus add-ons: 600 + 45 = 645.
            Dim cargo As DataRow = BaseCysaBex.Consultar("SELECT ImporteExpensas, ImporteTotalAdicionales, ImporteTotal - ImporteExpensaAdicionalEslora AS SinTasa FROM Cargos WHERE IdCama = " & cama.IdCama).Rows(0)
            Assert.Equal(600D, CDec(cargo("ImporteExpensas")))
            Assert.Equal(45D, CDec(cargo("ImporteTotalAdicionales")))
            Assert.Equal(645D, CDec(cargo("SinTasa")))
            Assert.Equal(600D, CDec(compras.GetUltimaLiquidacion(periodo).Tables("CargosClientes").Select("IdCliente = " & titular.IdCliente).Single()("importe")))
            ' Once the settlement is saved no part is pending. After the deletion below, the 600
            ' is pending again.
            Assert.Equal(0D, compras.GetTotalComprasLiquidaciones())

            compras.EliminarLiquidacion(periodo, Nothing)
            Assert.Equal(0, liquidaciones.GetFechaLiqExiste(periodo, Nothing).Rows.Count)
            Assert.Equal(0, BaseCysaBex.Consultar("SELECT * FROM Cargos WHERE IdCama = " & cama.IdCama).Rows.Count)
            Assert.Equal(0, BaseCysaBex.Consultar("SELECT * FROM LiquidacionesDetalle WHERE PeriodoLiquidacion = " & periodo).Rows.Count)
            Assert.Equal(600D, compras.GetTotalComprasLiquidaciones())
        Finally
            ' The parameter and the purchase's settlement parts are removed even on failure, so
            ' they can't leak into other tests' pending totals or rack charges.
            BaseCysaBex.Ejecutar("DELETE FROM Parametros WHERE IdParametro = 'CAMASCLIENTEPARASINPOSESION'")
            BaseCysaBex.Ejecutar("DELETE FROM ComprasLiquidaciones WHERE NumeroComprobante = 88")
        End Try
    End Sub

End Class
