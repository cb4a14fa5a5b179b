' Business rules for one branch's liquidation of client charges, with periods as yyyyMM integers.
' The rules build each client's charges in memory, save them, invoice them and undo both steps.
' GetMovimientosLiquidacionPorCliente folds active socios' activities into a CargosClientes table
' and a detail table through AgregaCargo and the two Busca helpers. GuardarLiquidacionCliente
' writes that data set as a liquidation header, one cargo per row and numbered detail lines.
' GrabarFacturasDeCargos turns each uninvoiced cargo into a sale through Ventas and records it on
' the cargo, EliminarFacturasDeCargos annuls those sales, and EliminarLiquidacionYCargos deletes
' the saved rows. All database work goes through the shared da object; most methods open and close
' it themselves, and only EliminarLiquidacionYCargos can join a connection and transaction a
' caller already holds.
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer
Imports Brivitia.Entidades
Imports Brivitia.Datos

Public Class Liquidaciones
    Inherits Brivitia.Reglas.Base

    ''' <summary>
    ''' Names of the tables in the DataSet passed between this class and its callers.
    ''' GetUltimaLiquidacionPorCliente and GetMovimientosLiquidacionPorCliente name their tables
    ''' with these, and GuardarLiquidacionCliente and the detail Select look the tables up by the
    ''' same strings, so changing one value breaks that hand-off.
    ''' </summary>
    Public Const NombreDataTableCargosClientes As String = "CargosClientes"
    Public Const NombreDataTableCargosClientesCamas As String = "CargosClientesCamas"
    Public Const NombreDataTableCargosClientesDetalle As String = "CargosClientesDetalle"
    Public Const NombreDataTableLiquidacionDetalle As String = "LiquidacionDetalle"
    Public Const NombreDataTableLiquidacionObservaciones As String = "LiquidacionObservacion"

    ''' <summary>
    ''' Builds its own DataAccess, so this instance shares no connection or transaction with other
    ''' rule objects.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    ''' <summary>
    ''' Passing an existing DataAccess lets this object work on a caller's connection, which
    ''' EliminarLiquidacionYCargos detects and joins instead of opening its own.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        Me.NombreEntidad = "Liquidaciones"
        Me.da = accesoDatos
    End Sub
    ''' <summary>
    ''' Copies one row into the entity by turning each cell into text and parsing it, so a DBNull in
    ''' any column read outside the FechaFacturado block makes Parse throw. The billing totals are
    ''' read only when FechaFacturado has a value; otherwise they keep the entity's defaults.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Brivitia.SiClub.Entidades.Liquidacion, ByVal dr As System.Data.DataRow)
        With o
            .PeriodoLiquidacion = Integer.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.PeriodoLiquidacion.ToString()).ToString())
            .FechaLiquidacion = DateTime.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.FechaLiquidacion.ToString()).ToString())
            .TotalExpensas = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalExpensas.ToString()).ToString())
            .TotalAlquiler = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalAlquiler.ToString()).ToString())
            .TotalServicios = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalServicios.ToString()).ToString())
            .TotalGastosAdmin = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalGastosAdmin.ToString()).ToString())
            .TotalLiquidacion = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalLiquidacion.ToString()).ToString())

            ' DBNull.ToString() gives an empty string, so a liquidation that has not been invoiced
            ' skips the whole billing block.
            If Not String.IsNullOrEmpty(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.FechaFacturado.ToString()).ToString()) Then
                .FechaFacturado = DateTime.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.FechaFacturado.ToString()).ToString())
                .TotalGastosNoGravado = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalGastosNoGravado.ToString()).ToString())
                .TotalGastosIVA105 = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalGastosIVA105.ToString()).ToString())
                .TotalGastosIVA210 = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalGastosIVA210.ToString()).ToString())
                .TotalGastosIVA270 = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalGastosIVA270.ToString()).ToString())
                .TotalGastosNeto105 = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalGastosNeto105.ToString()).ToString())
                .TotalGastosNeto210 = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalGastosNeto210.ToString()).ToString())
                .TotalGastosNeto270 = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalGastosNeto270.ToString()).ToString())
            End If
            .TotalAlquilerAnterior = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalAlquilerAnterior.ToString()).ToString())
            .TotalGastosOperativos = Decimal.Parse(dr(Brivitia.SiClub.Entidades.Liquidacion.Columnas.TotalGastosOperativos.ToString()).ToString())
        End With
    End Sub

    ''' <summary>
    ''' Public entry point: hands _GetUno to the base class's EjecutaConConexion, so the lookup runs
    ''' through that helper rather than opening da here.
    ''' </summary>
    Public Function GetUno(ByVal periodoLiquidacion As Integer, ByVal idSucursal As Integer) As Brivitia.SiClub.Entidades.Liquidacion
        Return Me.EjecutaConConexion(Of Brivitia.SiClub.Entidades.Liquidacion)(Function() Me._GetUno(periodoLiquidacion, idSucursal))
    End Function
    ''' <summary>
    ''' Uses da as it stands and opens nothing itself. When the period and branch have no row, it
    ''' returns a new, unfilled Liquidacion rather than Nothing, so callers cannot test the result
    ''' for Nothing to detect a missing liquidation.
    ''' </summary>
    Public Function _GetUno(ByVal PeriodoLiquidacion As Integer, ByVal IdSucursal As Integer) As Brivitia.SiClub.Entidades.Liquidacion
        Dim dt As DataTable
        Dim o As New Brivitia.SiClub.Entidades.Liquidacion
        dt = New Brivitia.SiClub.SqlServer.Liquidaciones(da).Liquidaciones_G1(PeriodoLiquidacion, IdSucursal)
        If dt.Rows.Count > 0 Then
            Me.CargarUno(o, dt.Rows(0))
        End If
        Return o
    End Function

    ''' <summary>
    ''' Opens a connection without a transaction, and the Finally closes it even when the query
    ''' throws.
    ''' </summary>
    Function GetUltimoPeriodoLiquidacion() As Integer
        da.OpenConection()
        Try
            Return New Brivitia.SiClub.SqlServer.Liquidaciones(da).GetUltimoPeriodoLiquidacion()
        Finally
            da.CloseConection()
        End Try
    End Function


    ''' <summary>
    ''' Deletes everything saved for one period and branch. It can run on its own or inside a
    ''' caller's unit of work: it opens, commits, rolls back and closes only what it started itself.
    ''' The tipo argument reaches only the cargo delete, so the other three deletes always clear the
    ''' whole period.
    ''' </summary>
    Sub EliminarLiquidacionYCargos(ByVal Periodo As Integer, ByVal tipo As Nullable(Of Brivitia.SiClub.Entidades.Liquidacion.TipoLiquidacion), ByVal IdSucursal As Integer)
        ' Both flags are taken before anything is opened. When EliminarLiquidacion has already
        ' opened da and begun a transaction, both are False, so this method neither commits nor
        ' closes and leaves the outcome to that caller.
        Dim cerrarConexion As Boolean = da.Connection Is Nothing OrElse da.Connection.State <> ConnectionState.Open
        Dim iniciarTransaccion As Boolean = da.Transaction Is Nothing


        Try

            If cerrarConexion Then da.OpenConection()
            If iniciarTransaccion Then da.BeginTransaction()


            Dim lia As New Brivitia.SiClub.SqlServer.Liquidaciones(da)
            Dim lcam As New Brivitia.SiClub.SqlServer.LiquidacionesCargos(da)
            Dim ldc As New Brivitia.SiClub.SqlServer.LiquidacionesDetallesClientes(da)
            Dim lo As New Brivitia.SiClub.SqlServer.LiquidacionesObservaciones(da)
            ' Removes the dependent rows (observations, client detail, cargos) before the
            ' liquidation header row itself.
            lo.LiquidacionesObservaciones_D(Periodo, IdSucursal)
            ldc.LiquidacionesDetallesClientes_D(Periodo, IdSucursal)
            lcam.LiquidacionesCargos_D(Periodo, tipo, IdSucursal)
            lia.Liquidaciones_D(Periodo, IdSucursal)

            If iniciarTransaccion Then da.CommitTransaction()
        Catch ex As Exception
            If iniciarTransaccion Then da.RollbakTransaction()
            ' Wraps the error with the same message and keeps the original as InnerException,
            ' after the rollback above when this method owns the transaction.
            Throw New Exception(ex.Message, ex)
        Finally
            If cerrarConexion Then da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Reads the latest liquidation for the branch inside its own transaction, commits after the
    ''' read and rolls back and rethrows the original exception on failure.
    ''' </summary>
    Function GetUltimaLiquidacion(ByVal IdSucursal As Integer) As Integer
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim lia As New Brivitia.SiClub.SqlServer.Liquidaciones(da)
            Dim pl As Integer = lia.GetUltimaLiquidacion(IdSucursal)

            da.CommitTransaction()
            Return pl
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function

    ''' <summary>
    ''' Returns the query's DataTable after committing. The table is already filled, so closing the
    ''' connection in the Finally does not empty it.
    ''' </summary>
    Function GetLiquidacionParaFacturar(ByVal Periodo As Integer, ByVal IdSucursal As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim lia As New Brivitia.SiClub.SqlServer.Liquidaciones(da)
            Dim dtFac As DataTable = lia.GetLiquidacionParaFacturar(Periodo, IdSucursal)

            da.CommitTransaction()

            Return dtFac
        Finally
            da.CloseConection()
        End Try

    End Function

    ''' <summary>
    ''' Turns a period such as 202402 into an invoice date according to the option name passed as
    ''' text. Periodo.ToString("0000-00") gives "2024-02", which with "-01 00:00:00" parses as the
    ''' first of that month. Any text that matches no option leaves fechaFactura at DateTime's
    ''' default value.
    ''' </summary>
    Function GetFechaFactura(ByVal Periodo As Integer, ByVal fechaFacturacion As String) As DateTime
        Dim fechaFactura As DateTime
        Dim fechaAux As DateTime

        If fechaFacturacion = Brivitia.Reglas.Publicos.FechaFacturacionEnum.ElDiaDeEmision.ToString Then
            fechaFactura = Today
        ElseIf fechaFacturacion = Brivitia.Reglas.Publicos.FechaFacturacionEnum.ElPrimerDiaDelPeriodo.ToString Then
            ' Example: 202402 gives 2024-02-01.
            fechaFactura = DateTime.Parse(Periodo.ToString("0000-00") & "-01 00:00:00")
        ElseIf fechaFacturacion = Brivitia.Reglas.Publicos.FechaFacturacionEnum.ElUltimoDiaDelPeriodo.ToString Then
            fechaAux = DateTime.Parse(Periodo.ToString("0000-00") & "-01 00:00:00")
            fechaAux = fechaAux.AddMonths(1)
            ' Example: 2024-02-01 plus one month is 2024-03-01, minus one day is 2024-02-29, so
            ' month length and leap years come from the calendar.
            fechaFactura = fechaAux.AddDays(-1)
        ElseIf fechaFacturacion = Brivitia.Reglas.Publicos.FechaFacturacionEnum.ElPrimerDiaDelPeriodoAnterior.ToString Then
            fechaAux = DateTime.Parse(Periodo.ToString("0000-00") & "-01 00:00:00")
            ' Example: 202401 gives 2023-12-01, because AddMonths crosses the year.
            fechaFactura = fechaAux.AddMonths(-1)
        ElseIf fechaFacturacion = Brivitia.Reglas.Publicos.FechaFacturacionEnum.ElUltimoDiaDelPeriodoAnterior.ToString Then
            fechaAux = DateTime.Parse(Periodo.ToString("0000-00") & "-01 00:00:00")
            ' Example: 2024-03-01 minus one day gives 2024-02-29.
            fechaFactura = fechaAux.AddDays(-1)
        ElseIf fechaFacturacion = Brivitia.Reglas.Publicos.FechaFacturacionEnum.ElPrimerDiaDelPeriodoSiguiente.ToString Then
            fechaAux = DateTime.Parse(Periodo.ToString("0000-00") & "-01 00:00:00")
            ' Example: 202412 gives 2025-01-01.
            fechaFactura = fechaAux.AddMonths(1)
        ElseIf fechaFacturacion = Brivitia.Reglas.Publicos.FechaFacturacionEnum.ElUltimoDiaDelPeriodoSiguiente.ToString Then
            fechaAux = DateTime.Parse(Periodo.ToString("0000-00") & "-01 00:00:00")
            fechaAux = fechaAux.AddMonths(2)
            ' Example: 202402 plus two months is 2024-04-01, minus one day is 2024-03-31, the last
            ' day of the next period.
            fechaFactura = fechaAux.AddDays(-1)
        End If
        Return fechaFactura

    End Function

    ''' <summary>
    ''' Returns the invoice period in yyyyMM form. It starts from Periodo, so PeriodoDeLiquidacion
    ''' or any unknown text returns the period unchanged.
    ''' </summary>
    Function GetPeriodoFactura(ByVal Periodo As Integer, ByVal periodoFacturacion As String) As Integer
        Dim PeriodoFac As Integer = Periodo
        If periodoFacturacion = Brivitia.Reglas.Publicos.PeriodoFacturacionEnum.PeriodoDeLiquidacion.ToString Then
            PeriodoFac = Periodo
        ElseIf periodoFacturacion = Brivitia.Reglas.Publicos.PeriodoFacturacionEnum.PeriodoSiguiente.ToString Then
            Dim fec As DateTime = DateTime.Parse(Periodo.ToString("0000-00") & "-01 00:00:00")
            fec = fec.AddMonths(1)
            ' Example: 202412 becomes 2025-01-01 and is formatted back as 202501.
            PeriodoFac = Integer.Parse(fec.ToString("yyyyMM"))
        End If
        Return PeriodoFac
    End Function
    ''' <summary>
    ''' Invoices every cargo row in datos that has no comprobante yet, one client per transaction. A
    ''' failure rolls back only the current client, then rethrows and stops the loop; clients
    ''' already committed keep their invoices. Once the loop finishes, the liquidation is stamped
    ''' with the current time and the billing totals passed in.
    ''' </summary>
    Public Sub GrabarFacturasDeCargos( _
        ByVal IdSucursal As Integer, _
        ByVal Periodo As Integer, _
        ByVal fechaEmisionComprobante As DateTime, _
        ByVal idFormaDePagoComprobante As Integer, _
        ByVal idCajaComprobante As Integer, _
        ByVal observacionComprobante As String, _
        ByVal TotalGastosNoGravado As Decimal, _
        ByVal TotalGastosIVA105 As Decimal, ByVal TotalGastosNeto105 As Decimal, _
        ByVal TotalGastosIVA210 As Decimal, ByVal TotalGastosNeto210 As Decimal, _
        ByVal TotalGastosIVA270 As Decimal, ByVal TotalGastosNeto270 As Decimal, _
        ByVal datos As DataTable, ByVal MetodoGrabacion As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal IdFuncion As String, ByVal idTipoComprobante As String)

        Dim miComprobante As Venta

        Dim PeriodoLiq As Integer = Periodo
        Dim importeCargos As Decimal = 0
        Dim importeDevengado As Decimal = 0
        Dim porcDevengado As Decimal = 0
        Dim tipoIva As String
        Dim categoriaFiscalEmpresa As CategoriaFiscal
        Dim IdCaja As Integer
        Dim iddes As Integer
        Dim iva As Decimal = 0
        Dim subtotal As Decimal = 0
        Dim listaProductos As List(Of VentaProducto)
        Dim miProducto As VentaProducto
        Dim miObservaciones As List(Of VentaObservacion)
        Dim listaObservacionesLiquidacion As List(Of LiquidacionObservacion)
        Dim dtLiquidacionesDetalleClientes As DataTable
        Dim idCliente As Long
        Dim Socio As Socio
        Dim ReglasSocios As Socios
        Dim rCategoriaActividad As DataRow
        Dim miTipoComprobante As TipoComprobante
        Dim miReglaTiposComprobantes As Brivitia.Reglas.TiposComprobantes
        Dim strTipoComprobante As String
        Dim Empleado As Empleado
        Dim FechaComprobante As DateTime
        Dim Orden As Integer
        Dim miObsercacion As VentaObservacion
        Dim LObservacion As LiquidacionObservacion
        Dim lObservaciones As List(Of LiquidacionObservacion)
        Dim miReglaProductos As Brivitia.Reglas.Productos
        Dim miReglaVentas As Brivitia.Reglas.Ventas
        Dim rla As LiquidacionesCargos
        Dim codigoLiquidacion As Integer
        Dim ProductoObservacion As Producto
        Dim iaux As Integer

        ' The option is fixed to PeriodoDeLiquidacion, so iaux always equals PeriodoLiq (202405
        ' stays 202405), and that period goes to every sale.
        Dim tpPeriodo As Brivitia.Reglas.Publicos.PeriodoFacturacionEnum = Brivitia.Reglas.Publicos.PeriodoFacturacionEnum.PeriodoDeLiquidacion

        iaux = GetPeriodoFactura(PeriodoLiq, tpPeriodo.ToString)
        tipoIva = idTipoComprobante

        miObservaciones = New List(Of VentaObservacion)
        Dim lo As New LiquidacionesObservaciones
        listaObservacionesLiquidacion = New List(Of LiquidacionObservacion)
        ' All observations of the branch and period are loaded once here and filtered per client
        ' inside the loop.
        listaObservacionesLiquidacion = lo.GetPorSucursal(IdSucursal, Periodo)

        dtLiquidacionesDetalleClientes = New Brivitia.SiClub.SqlServer.LiquidacionesDetallesClientes(da).LiquidacionesDetallesClientes_GA(Periodo, True, IdSucursal)

        ProductoObservacion = Nothing
        miReglaTiposComprobantes = New Brivitia.Reglas.TiposComprobantes()

        ' When any detail line carries an Observacion, a product of observation type must exist
        ' before any invoice is written. The check happens here, so the run fails before the first
        ' transaction instead of partway through.
        If dtLiquidacionesDetalleClientes.Select(String.Format("{0} IS NOT NULL AND {0} <> ''", LiquidacionDetalleCliente.Columnas.Observacion.ToString())).Length > 0 Then
            Dim lp As List(Of Producto) = New Brivitia.Reglas.Productos().GetTodosObservacion()
            If lp.Count = 0 Then
                Throw New Exception("Tiene cargos con observaciones y no ha definido ningún producto tipo observacion. Por favor agregue un producto observación en Archivo -> Productos y vuelva a intentar.")
            End If
            ProductoObservacion = lp(0)
        End If

        categoriaFiscalEmpresa = New Brivitia.Reglas.CategoriasFiscales(da)._GetUno(Brivitia.Reglas.Publicos.CategoriaFiscalEmpresa)
        lObservaciones = New List(Of LiquidacionObservacion)

        miReglaProductos = New Brivitia.Reglas.Productos(da)
        miReglaVentas = New Brivitia.Reglas.Ventas(da)
        rla = New LiquidacionesCargos(da)
        ReglasSocios = New Socios(da)
        For Each rc As DataRow In datos.Rows
            ' A filled IdTipoComprobante marks a cargo that already has a sale, so running again
            ' invoices only the remaining rows.
            If String.IsNullOrEmpty(rc("IdTipoComprobante").ToString()) Then
                Try
                    da.OpenConection()
                    da.BeginTransaction()

                    miComprobante = New Venta

                    codigoLiquidacion = Integer.Parse(rc(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString).ToString())
                    idCliente = Long.Parse(rc(LiquidacionCargo.Columnas.IdCliente.ToString).ToString())

                    Socio = ReglasSocios._GetUno(idCliente)

                    IdCaja = idCajaComprobante
                    ' A socio's own caja and payment method take precedence over the values passed
                    ' in, but only when they are positive; zero or negative ids fall back to the
                    ' caller's values.
                    If Socio.IdCaja > 0 Then
                        IdCaja = Socio.IdCaja
                    End If

                    iddes = idFormaDePagoComprobante
                    If Socio.IdFormasPago > 0 Then
                        iddes = Socio.IdFormasPago
                    End If

                    ' subtotal is ImporteTotal less ImporteTotalAdicionales. Example: ImporteTotal
                    ' 1200 with 200 in additionals gives 1000. The PorcDevengado value read into
                    ' iva is what GrabarComprobante later receives in that position.
                    subtotal = Decimal.Parse(rc(LiquidacionCargo.Columnas.ImporteTotal.ToString()).ToString())
                    iva = Decimal.Parse(rc(LiquidacionCargo.Columnas.PorcDevengado.ToString()).ToString())
                    Dim monto_tot_adicionales As Decimal = Decimal.Parse(rc("ImporteTotalAdicionales").ToString())
                    subtotal = subtotal - monto_tot_adicionales

                    ' True when the cargo carries text in ObservacionExpensasDevExpensas; it is
                    ' used only in the second half of the test below.
                    Dim isObservacionExpensasDevExpensas As Boolean = Not String.IsNullOrEmpty(rc(LiquidacionCargo.Columnas.ObservacionExpensasDevExpensas.ToString()).ToString())


                    ' And binds tighter than Or. importeCargos, importeDevengado and porcDevengado
                    ' keep their starting value of 0, so the test reduces to subtotal plus
                    ' monto_tot_adicionales, which is the row's ImporteTotal, being above zero.
                    ' Cargos of 0 or less are committed without a sale.
                    If importeCargos + subtotal + monto_tot_adicionales > 0 And porcDevengado = 0 Or importeDevengado > 0 And porcDevengado > 0 And Not isObservacionExpensasDevExpensas Then
                        listaProductos = New List(Of VentaProducto)

                        strTipoComprobante = tipoIva

                        ' A socio's own comprobante type overrides the one passed in as
                        ' idTipoComprobante.
                        If Not String.IsNullOrEmpty(Socio.IdTipoComprobante) Then
                            strTipoComprobante = Socio.IdTipoComprobante
                        End If

                        miTipoComprobante = miReglaTiposComprobantes.GetUno(strTipoComprobante)

                        ' With a subtotal of 0 no product lines are built, and the sale is still
                        ' recorded with an empty product list.
                        If subtotal <> 0 Then
                            ' Picks the detail lines whose IdCategoriaActividad equals this
                            ' cargo's IdLiquidacionCargo. Each line with a positive Importe
                            ' becomes one product, with Orden numbered in insertion order.
                            For Each rCategoriaActividad In dtLiquidacionesDetalleClientes.Select(String.Format("{0} = {1}", LiquidacionDetalleCliente.Columnas.IdCategoriaActividad.ToString(), codigoLiquidacion))
                                If Decimal.Parse(rCategoriaActividad(LiquidacionDetalleCliente.Columnas.Importe.ToString).ToString()) > 0 Then
                                    miProducto = New VentaProducto
                                    With miProducto
                                        .Orden = listaProductos.Count + 1
                                        ' A category or activity without a product aborts the run,
                                        ' naming both so the missing setup can be found.
                                        If String.IsNullOrEmpty(rCategoriaActividad(CategoriaActividad.Columnas.IdProducto.ToString()).ToString()) Then Throw New Exception("La Categoria/Actividad:  " & _
                                                rCategoriaActividad(LiquidacionDetalleCliente.Columnas.Actividad.ToString()).ToString() & " " & rCategoriaActividad(LiquidacionDetalleCliente.Columnas.CategoriaActividad.ToString()).ToString() & _
                                                "  no tiene Producto definido")
                                        .Producto = miReglaProductos.GetUno(rCategoriaActividad(CategoriaActividad.Columnas.IdProducto.ToString()).ToString(), False, False, AccionesSiNoExisteRegistro.Vacio)
                                        ' The Alicuota is cleared on the product object attached
                                        ' to this line when the comprobante type does not use
                                        ' taxes.
                                        If Not miTipoComprobante.UtilizaImpuestos Then
                                            .Producto.Alicuota = 0
                                        End If
                                        .Cantidad = rCategoriaActividad(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString())
                                        .PrecioLista = rCategoriaActividad(LiquidacionDetalleCliente.Columnas.Precio.ToString())
                                    End With
                                    listaProductos.Add(miProducto)

                                    ' A detail line with observation text adds a second product
                                    ' right after it: an observation product whose name is
                                    ' replaced by that text, with quantity 1 and Precio 1.
                                    If Not String.IsNullOrWhiteSpace(rCategoriaActividad(LiquidacionDetalleCliente.Columnas.Observacion.ToString()).ToString()) AndAlso Not ProductoObservacion Is Nothing Then
                                        miProducto = New VentaProducto
                                        miProducto.Orden = listaProductos.Count + 1
                                        miProducto.Producto = miReglaProductos.GetTodosObservacion()(0)
                                        miProducto.Producto.NombreProducto = rCategoriaActividad(LiquidacionDetalleCliente.Columnas.Observacion.ToString()).ToString()
                                        miProducto.Cantidad = 1
                                        miProducto.Precio = 1
                                        listaProductos.Add(miProducto)
                                    End If
                                End If
                            Next
                        End If

                        ' Keeps the caller's emission date and adds the current time of day, so
                        ' invoices from the same run differ in time.
                        FechaComprobante = fechaEmisionComprobante.Date().Add(Now.TimeOfDay)
                        miObservaciones.Clear()
                        Orden = 1
                        miObsercacion = New VentaObservacion
                        miObsercacion.Linea = Orden
                        miObsercacion.Observacion = observacionComprobante
                        miObservaciones.Add(miObsercacion)

                        Orden += 1

                        lObservaciones = listaObservacionesLiquidacion.FindAll(Function(LObs) LObs.IdCliente = idCliente)
                        If lObservaciones.Count <> 0 Then
                            For Each LObservacion In lObservaciones
                                ' Agrego las observaciones a la venta 
                                miObsercacion = New VentaObservacion
                                miObsercacion.Observacion = LObservacion.Observacion
                                miObsercacion.Linea = Orden
                                miObservaciones.Add(miObsercacion)
                                Orden += 1
                            Next
                        End If
                        Empleado = New Brivitia.Reglas.Empleados().GetUno(1)
                        ' Saves the sale under the current user's branch with the resolved
                        ' comprobante type, caja and payment method, and iaux as the period. The
                        ' returned Venta supplies the numbers written back onto the cargo below.
                        miComprobante = miReglaVentas.GrabarComprobante(Usuario.Actual.Sucursal.Id, strTipoComprobante, idCliente, IdCaja, FechaComprobante, Empleado, iddes, observacionComprobante, iva, listaProductos, miObservaciones, False, MetodoGrabacion, "GenerarFacturasDeCargos", iaux, Nothing, Nothing)
                        ' Despues de guardar actualizo los datos de LiquidacionCargos 
                        rla.ActualizarComprobante(Integer.Parse(rc("IdLiquidacionCargo").ToString), Periodo, idCliente, miComprobante.IdSucursal, miComprobante.IdTipoComprobante, miComprobante.LetraComprobante, miComprobante.CentroEmisor, miComprobante.NumeroComprobante, miComprobante.ImporteTotal)
                    End If
                    ' Commits even when the amount test skipped the client, so each row ends its
                    ' own transaction.
                    da.CommitTransaction()
                Catch ex As Exception
                    da.RollbakTransaction()
                    Throw New Exception(ex.Message, ex)
                Finally
                    da.CloseConection()
                End Try
            End If
        Next


        Try
            da.OpenConection()
            da.BeginTransaction()
            ' Runs only after every client is committed. It records the current time as the
            ' invoicing date together with the totals passed in, so a failure in the loop leaves
            ' the liquidation without billing data.
            Call New Brivitia.SiClub.SqlServer.Liquidaciones(da).Liquidaciones_U_DatosFacturacion(Periodo, IdSucursal, _
                                                                   DateTime.Now(), _
                                                                   TotalGastosNoGravado, _
                                                                   TotalGastosIVA105, TotalGastosNeto105, _
                                                                   TotalGastosIVA210, TotalGastosNeto210, _
                                                                   TotalGastosIVA270, TotalGastosNeto270, _
                                                                   Nothing)
            da.CommitTransaction()
        Catch
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Undoes GrabarFacturasDeCargos for a period and branch. It refuses to run when the period has
    ''' payments. It then annuls and deletes each sale in its own transaction, rewinds the sale
    ''' numbering and clears the liquidation's billing data.
    ''' </summary>
    Public Sub EliminarFacturasDeCargos(ByVal Periodo As Integer, ByVal IdSucursal As Integer, ByVal MetodoGrabacion As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal IdFuncion As String)
        Dim miComprobante As Venta
        Dim rReglasVentas As Brivitia.Reglas.Ventas
        Dim listaComprobantes As List(Of Venta)

        Me._GetUno(Periodo, IdSucursal)

        Dim pagos As Nullable(Of Brivitia.Entidades.Liquidacion.TipoLiquidacion)
        pagos = Nothing
        pagos = Brivitia.Entidades.Liquidacion.TipoLiquidacion.porMes

        Dim miRTiposComprobantes As Brivitia.Reglas.TiposComprobantes

        ' Payments are searched with the porMes liquidation type. Any row found stops the method
        ' before any sale or cargo is touched.
        Dim dt As DataTable = New Brivitia.Reglas.CuentasCorrientesPagos().GetPagos(IdSucursal, Periodo, pagos)
        If dt.Rows.Count > 0 Then
            Throw New Exception("Hay Pagos efectuados para este Período. No se puede Eliminar la Liquidación")
        End If
        Dim TC As String
        Dim ldc As LiquidacionesCargos = New LiquidacionesCargos()
        Dim datos As DataTable = ldc.GetCargosPorPeriodo(Periodo, IdSucursal)
        miComprobante = New Venta
        listaComprobantes = New List(Of Venta)
        miRTiposComprobantes = New Brivitia.Reglas.TiposComprobantes

        ' TC stays empty, so the column names below are used as they are.
        TC = ""

        For Each fila As DataRow In datos.Rows
            ' Only cargos that carry a comprobante type have a sale to undo; the rest are skipped.
            If Not String.IsNullOrEmpty(fila(TipoComprobante.Columnas.IdTipoComprobante.ToString()).ToString) Then
                Try
                    da.OpenConection()
                    da.BeginTransaction()

                    rReglasVentas = New Brivitia.Reglas.Ventas(da)
                    ' Loads the sale by branch, type, letter, centre and number as stored on the
                    ' cargo row, and sets the current user's name on it before annulling.
                    miComprobante = rReglasVentas.GetUna(Integer.Parse(fila("IdSucursal").ToString), fila("IdTipoComprobante" & TC).ToString, fila("Letra" & TC).ToString, Short.Parse(fila("CentroEmisor" & TC).ToString), Long.Parse(fila("NumeroComprobante" & TC).ToString))
                    miComprobante.Usuario = Usuario.Actual.Nombre
                    Dim rc As LiquidacionesCargos = New LiquidacionesCargos(da)
                    ' Blanks the cargo's invoice fields through the same call
                    ' GrabarFacturasDeCargos uses to fill them, so a later invoicing run sees the
                    ' cargo as pending. The clearing, the annulment and the delete share one
                    ' transaction and are rolled back together.
                    rc.ActualizarComprobante(CType(fila("IdLiquidacionCargo"), Integer), Periodo, miComprobante.Cliente.IdCliente, IdSucursal, "", "", Nothing, Nothing, Nothing)
                    rReglasVentas.AnularComprobante(miComprobante, MetodoGrabacion, IdFuncion)
                    rReglasVentas.EliminaComprobantes(New List(Of Venta)(New Venta() {miComprobante}))
                    da.CommitTransaction()
                Catch ex As Exception
                    da.RollbakTransaction()
                    Throw New Exception(ex.Message, ex)
                Finally
                    da.CloseConection()
                End Try
            End If

        Next

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim venN As VentaNumero
            venN = New VentaNumero
            venN.IdSucursal = miComprobante.IdSucursal
            venN.IdTipoComprobante = miComprobante.TipoComprobante.IdTipoComprobante
            venN.LetraFiscal = miComprobante.LetraComprobante
            venN.CentroEmisor = miComprobante.CentroEmisor
            ' Sets the numbering for the last loaded sale's branch, type, letter and centre to one
            ' less than the first cargo row's number. Example: 1500 becomes 1499, so the next sale
            ' reuses 1500. The first row is read without a check, so datos must hold at least one
            ' row.
            venN.Numero = Long.Parse(datos.Rows(0)("NumeroComprobante").ToString) - 1
            venN.Fecha = Date.Now
            Dim rvn As New Brivitia.Reglas.VentasNumeros(da)
            rvn.ActualizarNumero(venN)
            ' Clears the invoicing date and all seven billing totals, which brings back the state
            ' CargarUno reads as not invoiced.
            Call New Brivitia.SiClub.SqlServer.Liquidaciones(da).Liquidaciones_U_DatosFacturacion(Periodo, IdSucursal, Nothing, 0, 0, 0, 0, 0, 0, 0, Nothing)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw New Exception(ex.Message, ex)
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Saves a liquidation built by GetMovimientosLiquidacionPorCliente or
    ''' GetUltimaLiquidacionPorCliente in a single transaction: header, one cargo per CargosClientes
    ''' row, then that cargo's detail lines. Any failure rolls everything back.
    ''' </summary>
    Sub GuardarLiquidacionCliente(ByVal dsExpensas As DataSet, ByVal periodo As Integer, ByVal IdSucursal As Integer)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim fecha As DateTime = Now()
            Dim ldc As Brivitia.SiClub.SqlServer.LiquidacionesDetallesClientes = New Brivitia.SiClub.SqlServer.LiquidacionesDetallesClientes(da)
            Dim lia As Brivitia.SiClub.SqlServer.Liquidaciones = New Brivitia.SiClub.SqlServer.Liquidaciones(da)
            Dim lcam As Brivitia.SiClub.SqlServer.LiquidacionesCargos = New Brivitia.SiClub.SqlServer.LiquidacionesCargos(da)
            Dim lo As Brivitia.SiClub.SqlServer.LiquidacionesObservaciones = New Brivitia.SiClub.SqlServer.LiquidacionesObservaciones(da)
            Dim codigoLiquidacion As Integer
            Dim importeTotal As Decimal = 0
            Dim importeTasaMunicipalTotal As Decimal = 0
            Dim CantidadTotalCamas As Integer = 0

            ' Sums importe over all client rows before anything is written, because the header
            ' needs the total. CantidadCamas is summed as well and must hold a number in every
            ' row, since CInt of DBNull throws.
            For Each dr As DataRow In dsExpensas.Tables(NombreDataTableCargosClientes).Rows
                importeTotal = importeTotal + CDec(dr("importe"))
                CantidadTotalCamas = CantidadTotalCamas + CInt(dr("CantidadCamas"))
            Next

            ' importeTasaMunicipalTotal stays 0 here, so the liquidation total equals the summed
            ' importe. Example: rows of 1000 and 1500 give 2500.
            lia.Liquidaciones_I(periodo, IdSucursal, fecha, importeTotal, 0, 0, importeTasaMunicipalTotal, 0, 0, 0, _
                                    importeTotal + importeTasaMunicipalTotal)

            ' Marks every row in the data set as unchanged; the rows are only read after this
            ' point.
            dsExpensas.AcceptChanges()

            For Each dr As DataRow In dsExpensas.Tables(NombreDataTableCargosClientes).Rows


                ' Each cargo gets its code from the database inside the same transaction. The
                ' in-memory IdLiquidacionCargo is used only to find its detail lines.
                codigoLiquidacion = Convert.ToInt32(lcam.GetProximoCodigoCargos(IdSucursal))
                ' importe goes into all three amount positions. The two due dates come from today,
                ' not from the period: in February 2024 they are 2024-02-15 and 2024-02-29.
                lcam.LiquidacionesCargos_I(periodo, codigoLiquidacion, IdSucursal, CType(dr(Socio.Columnas.IdCliente.ToString), Long), dr(SiClub.Entidades.Categoria.Columnas.Descripcion.ToString).ToString, _
                                           0, 0, 0, 0, CType(dr("importe"), Decimal), New DateTime(Today.Year, Today.Month, 15), CType(dr("importe"), Decimal), New DateTime(Today.Year, Today.Month, 1).AddMonths(1).AddDays(-1), CType(dr("importe"), Decimal), 0, 0)

                Dim item As Integer = 0
                ' Detail lines are linked by the in-memory IdLiquidacionCargo given by
                ' BuscaCargosClientes, then saved under the database code from above.
                For Each drDetalle As DataRow In dsExpensas.Tables(NombreDataTableCargosClientesDetalle).Select(String.Format("{0} = {1}", LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString(), dr(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString())))
                    item += 1
                    ' item restarts at 1 for each cargo, so detail lines are numbered 1, 2, 3...
                    ' within their cargo.
                    ldc.LiquidacionesDetallesClientes_I(periodo, IdSucursal, item, codigoLiquidacion, _
                                                       CLng(drDetalle(LiquidacionDetalleCliente.Columnas.IdCliente.ToString())), _
                                                       CInt(drDetalle(LiquidacionDetalleCliente.Columnas.IdCategoria.ToString())), _
                                                       CInt(drDetalle(LiquidacionDetalleCliente.Columnas.IdActividad.ToString())), _
                                                       CLng(drDetalle(LiquidacionDetalleCliente.Columnas.IdFacturarA.ToString())), _
                                                       drDetalle(LiquidacionDetalleCliente.Columnas.Titular.ToString()).ToString(), _
                                                       CInt(drDetalle(LiquidacionDetalleCliente.Columnas.IdCategoriaSocio.ToString())), _
                                                       drDetalle(LiquidacionDetalleCliente.Columnas.CategoriaActividad.ToString()).ToString(), _
                                                       drDetalle(LiquidacionDetalleCliente.Columnas.Actividad.ToString()).ToString(), _
                                                       CDec(drDetalle(LiquidacionDetalleCliente.Columnas.Importe.ToString())), _
                                                       0, _
                                                       CDec(drDetalle(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString())), _
                                                       CDec(drDetalle(LiquidacionDetalleCliente.Columnas.Precio.ToString())), _
                                                       drDetalle(LiquidacionDetalleCliente.Columnas.Observacion.ToString()).ToString())
                Next

            Next

            da.CommitTransaction()
        Catch

            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Opens da and begins a transaction before calling EliminarLiquidacionYCargos. That method
    ''' then sees an open connection and an existing transaction and leaves commit and close to this
    ''' method, so the four deletes succeed or fail together.
    ''' </summary>
    Public Sub EliminarLiquidacion(ByVal periodo As Integer, ByVal idSucursal As Integer)
        Try
            da.OpenConection()
            da.BeginTransaction()

            EliminarLiquidacionYCargos(periodo, Nothing, idSucursal)

            da.CommitTransaction()
        Catch
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the last saved liquidation for reuse in the shape GuardarLiquidacionCliente expects:
    ''' detail, cargos and observations under the class's table names. It opens a connection but no
    ''' transaction.
    ''' </summary>
    Public Function GetUltimaLiquidacionPorCliente(ByVal IdSucursal As Integer,
                                                   ByVal periodo As Integer) As DataSet
        Dim dsExpensas As DataSet = New DataSet()

        Try
            da.OpenConection()

            Dim ldc As Brivitia.SiClub.SqlServer.LiquidacionesDetallesClientes = New Brivitia.SiClub.SqlServer.LiquidacionesDetallesClientes(da)
            Dim lia As Brivitia.SiClub.SqlServer.Liquidaciones = New Brivitia.SiClub.SqlServer.Liquidaciones(da)
            Dim dt As DataTable
            dt = ldc.LiquidacionesDetallesClientes_GA(periodo, IdSucursal)
            dt.TableName = NombreDataTableCargosClientesDetalle
            dsExpensas.Tables.Add(dt)
            dt = lia.GetCargosUltimaLiquidacion(IdSucursal, periodo)
            dt.TableName = NombreDataTableCargosClientes
            dsExpensas.Tables.Add(dt)
            ' Adds importeTotal as a computed copy of importe, so this table offers the column
            ' that CreaTablaCargosClientes computes from several amounts.
            dt.Columns.Add("importeTotal", GetType(Decimal)).Expression = "importe"

            Dim lo As LiquidacionesObservaciones = New LiquidacionesObservaciones()
            dt = lo.GetPorSucursalConDatosCliente(IdSucursal, periodo)
            dt.TableName = NombreDataTableLiquidacionObservaciones
            dsExpensas.Tables.Add(dt)
            Return dsExpensas
        Catch
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function


    ''' <summary>
    ''' Builds a fresh liquidation in memory from the active socios and their activities, without
    ''' writing to the database. Each activity row becomes one call to AgregaCargo.
    ''' </summary>
    Public Function GetMovimientosLiquidacionPorCliente(ByVal IdSucursal As Integer, ByVal periodoLiquidacion As Integer) As DataSet
        Dim dsLiquidacion As DataSet = New DataSet()

        Dim dtLiquidacionCargo As DataTable = CreaTablaCargosClientes()
        Dim dtLiquidacionDetalleClientes As DataTable = CreaTablaCargosClientesAdicionales()
        CreaTablaLiquidacionObservaciones()

        dsLiquidacion.Tables.Add(dtLiquidacionCargo)
        dsLiquidacion.Tables.Add(dtLiquidacionDetalleClientes)
        Try
            da.OpenConection()

            Dim dtSocios As DataTable = New Socios(da).GetSoloSociosActivos()
            Dim dtSociosActividades As DataTable = New SociosActividades(da).GetAll(True, IdSucursal)

            Dim esCategoria As Boolean = False

            For Each drSocioCliente As DataRow In dtSocios.Rows
                ' Activity rows are matched to the socio by IdCliente, so socios without activity
                ' rows add nothing.
                For Each drCargoCliente As DataRow In dtSociosActividades.Select(String.Format("{0} = {1}", "IdCliente", drSocioCliente(Socio.Columnas.IdCliente.ToString())))
                    Dim importe As Decimal = drCargoCliente("Importe")
                    ' An IdActividad of 0 marks the socio's category fee. It replaces Cuota, while
                    ' any other activity adds to Adicionales.
                    If Integer.Parse(drCargoCliente("IdActividad").ToString) = 0 Then
                        esCategoria = True
                    Else
                        esCategoria = False
                    End If
                    ' Passes quantity 1 with the row's Importe as the amount, so each activity row
                    ' counts as one person at that price in the detail line.
                    AgregaCargo(dtLiquidacionCargo, dtLiquidacionDetalleClientes, drSocioCliente, drCargoCliente, importe, 1, esCategoria)
                Next
            Next
            Return dsLiquidacion
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Adds one amount to a client's cargo row and to the matching detail row, creating either row
    ''' when it is missing. importe grows by monto. A category fee overwrites Cuota, and other
    ''' amounts add to Adicionales.
    ''' </summary>
    Private Sub AgregaCargo(ByVal dtLiquidacionesCargos As DataTable, ByVal dtClienteDetalle As DataTable, ByVal drTodosCliente As DataRow, ByVal drCargoCliente As DataRow, ByVal monto As Decimal, ByVal cantidad As Decimal, ByVal EsCategoria As Boolean)
        Dim drLiquidacionCargo As DataRow
        drLiquidacionCargo = BuscaCargosClientes(dtLiquidacionesCargos, drTodosCliente)
        drLiquidacionCargo("importe") = CDec(drLiquidacionCargo("importe")) + monto
        If EsCategoria Then
            drLiquidacionCargo("Cuota") = monto
        Else
            drLiquidacionCargo("Adicionales") = CDec(drLiquidacionCargo("Adicionales")) + monto
        End If
        Dim drClienteDetalle As DataRow
        ' The detail row is found by the cargo's client and id plus the activity row's IdCategoria
        ' and IdActividad. Repeated rows for the same category and activity therefore merge into
        ' one line.
        drClienteDetalle = BuscaCargosClientesAdicionales(dtClienteDetalle, drLiquidacionCargo, drCargoCliente)
        drClienteDetalle(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString()) = CDec(drClienteDetalle(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString())) + cantidad
        ' Precio is the running importe over CantidadPersonas and importe adds monto × cantidad.
        ' With cantidad 1, two 500 rows for the same category and activity give
        ' CantidadPersonas 2, Precio 500 and importe 1000.
        drClienteDetalle(LiquidacionDetalleCliente.Columnas.Precio.ToString()) = (CDec(drClienteDetalle("importe")) + (monto * cantidad)) / CDec(drClienteDetalle(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString()))
        drClienteDetalle("importe") = CDec(drClienteDetalle("importe")) + (monto * cantidad)
        ' When the cargo's importe is still zero after adding, only the cargo row is removed. Its
        ' detail row stays in dtClienteDetalle with the removed cargo's id.
        If Not drLiquidacionCargo Is Nothing Then
            If CType(drLiquidacionCargo("importe"), Decimal) = 0 Then
                dtLiquidacionesCargos.Rows.Remove(drLiquidacionCargo)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Detail table: one row per cargo and category/activity pair, keyed to the cargo by
    ''' IdLiquidacionCargo. CantidadPersonas, Precio and importe are the counters AgregaCargo keeps.
    ''' </summary>
    Private Function CreaTablaCargosClientesAdicionales() As DataTable
        Dim dtClienteDetalle As DataTable = New DataTable(NombreDataTableCargosClientesDetalle)
        With dtClienteDetalle.Columns
            .Add(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString(), GetType(Integer))
            .Add(Socio.Columnas.IdCliente.ToString(), GetType(Long))
            .Add(Socio.Columnas.IdFacturarA.ToString(), GetType(Long))
            .Add(Socio.Columnas.Titular.ToString(), GetType(String))
            .Add(SocioFamiliar.Columnas.CodigoSocio.ToString(), GetType(Long))
            .Add(SocioFamiliar.Columnas.NombreSocio.ToString(), GetType(String))
            .Add(LiquidacionDetalleCliente.Columnas.IdCategoriaSocio.ToString(), GetType(Integer))
            .Add(SiClub.Entidades.Categoria.Columnas.Descripcion.ToString(), GetType(String))
            .Add(LiquidacionDetalleCliente.Columnas.IdCategoria.ToString(), GetType(Integer))
            .Add(LiquidacionDetalleCliente.Columnas.CategoriaActividad.ToString(), GetType(String))
            .Add(CategoriaActividad.Columnas.IdActividad.ToString(), GetType(Integer))
            .Add(LiquidacionDetalleCliente.Columnas.Actividad.ToString(), GetType(String))
            .Add(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString(), GetType(Decimal))
            .Add(LiquidacionDetalleCliente.Columnas.Precio.ToString(), GetType(Decimal))
            .Add(LiquidacionDetalleCliente.Columnas.Observacion.ToString(), GetType(String))
            .Add("importe", GetType(Decimal))
        End With
        Return dtClienteDetalle
    End Function

    ''' <summary>
    ''' One row per cargo. IdLiquidacionCargo is the in-memory key, and the Decimal columns hold the
    ''' amounts that AgregaCargo and GuardarLiquidacionCliente read.
    ''' </summary>
    Private Function CreaTablaCargosClientes() As DataTable
        Dim dtCliente As DataTable = New DataTable(NombreDataTableCargosClientes)
        With dtCliente.Columns
            .Add(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString(), GetType(Integer))
            .Add(Socio.Columnas.IdCliente.ToString(), GetType(Long))
            .Add(Socio.Columnas.IdFacturarA.ToString(), GetType(Long))
            .Add(Socio.Columnas.Titular.ToString(), GetType(String))
            .Add(SocioFamiliar.Columnas.CodigoSocio.ToString(), GetType(Long))
            .Add(SocioFamiliar.Columnas.NombreSocio.ToString(), GetType(String))
            .Add(Socio.Columnas.IdCategoria.ToString(), GetType(Integer))
            .Add(SiClub.Entidades.Categoria.Columnas.Descripcion.ToString(), GetType(String))
            .Add("CantidadCamas", GetType(Integer))
            .Add("importe", GetType(Decimal))
            .Add("Cuota", GetType(Decimal))
            .Add("Adicionales", GetType(Decimal))
            .Add("importeTasaMunicipal", GetType(Decimal))
            .Add("importeAlquiler", GetType(Decimal))
            .Add("ImporteExpensaAdicionalEslora", GetType(Decimal))
            .Add("ImporteExpensaAdicionalAlturaTotal", GetType(Decimal))

        End With

        ' A DataColumn expression gives null when any operand is DBNull, so importeTotal is set
        ' only because BuscaCargosClientes starts these five amounts at 0.
        dtCliente.Columns.Add("importeTotal", GetType(Decimal)).Expression = "importe + importeTasaMunicipal + importeAlquiler + ImporteExpensaAdicionalEslora + ImporteExpensaAdicionalAlturaTotal"

        Return dtCliente
    End Function


    ''' <summary>
    ''' Shape of the observations table: each observation carries the cargo, client and titular it
    ''' belongs to.
    ''' </summary>
    Private Function CreaTablaLiquidacionObservaciones() As DataTable
        Dim dtLiquidacionObservaciones As DataTable = New DataTable(NombreDataTableLiquidacionObservaciones)
        With dtLiquidacionObservaciones.Columns
            .Add(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString(), GetType(Integer))
            .Add(Socio.Columnas.IdCliente.ToString(), GetType(Long))
            .Add(Socio.Columnas.IdFacturarA.ToString(), GetType(Long))
            .Add(Socio.Columnas.Titular.ToString(), GetType(String))
            .Add(LiquidacionObservacion.Columnas.IdLiquidacionObservacion.ToString(), GetType(Integer))
            .Add(LiquidacionObservacion.Columnas.Observacion.ToString(), GetType(String))
        End With

        Return dtLiquidacionObservaciones
    End Function

#Region "Metodos Privados"

    ''' <summary>
    ''' Returns the cargo row for a client and creates it when needed. In grouped mode the client's
    ''' existing row is reused. When CargosGenerarComprobantePorItem is on, no search is done and
    ''' every call creates a new row, so each activity gets its own cargo.
    ''' </summary>
    Private Function BuscaCargosClientes(ByVal dtCliente As DataTable, ByVal drExpensas As DataRow) As DataRow
        Dim rExpensas As DataRow
        Dim rExpensasCliente() As DataRow = Nothing
        If Not Brivitia.Reglas.Publicos.CargosGenerarComprobantePorItem Then
            rExpensasCliente = dtCliente.Select(String.Format("{0} = {1}", _
                        Socio.Columnas.IdCliente.ToString(), _
                        drExpensas(Socio.Columnas.IdCliente.ToString())))
        End If
        If rExpensasCliente Is Nothing OrElse rExpensasCliente.Length = 0 Then
            rExpensas = dtCliente.NewRow
            dtCliente.Rows.Add(rExpensas)
            ' The new id counts 1, 2, 3... in creation order, kept in the table's extended
            ' properties so a removed row's id is not given again. It is only a key inside the
            ' data set.
            Dim siguienteId As Integer = CInt(dtCliente.ExtendedProperties("UltimoIdLiquidacionCargo")) + 1
            dtCliente.ExtendedProperties("UltimoIdLiquidacionCargo") = siguienteId
            rExpensas(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString()) = siguienteId
            rExpensas(Socio.Columnas.IdCliente.ToString()) = drExpensas(Socio.Columnas.IdCliente.ToString())
            rExpensas(Socio.Columnas.IdFacturarA.ToString()) = drExpensas(Socio.Columnas.IdFacturarA.ToString())
            rExpensas(Socio.Columnas.Titular.ToString()) = drExpensas(Socio.Columnas.Titular.ToString())
            rExpensas(SocioFamiliar.Columnas.CodigoSocio.ToString()) = drExpensas(Socio.Columnas.CodigoCliente.ToString())
            rExpensas(SocioFamiliar.Columnas.NombreSocio.ToString()) = drExpensas(Socio.Columnas.NombreCliente.ToString())
            rExpensas(Socio.Columnas.IdCategoria.ToString()) = drExpensas(Socio.Columnas.IdCategoria.ToString())
            ' nuevas columnas
            rExpensas("CantidadCamas") = 0
            ' Numeric counters start at 0 because AgregaCargo adds to them with CDec, which throws
            ' on DBNull, and because importeTotal needs every operand set. Cuota is left DBNull
            ' until a category fee sets it.
            rExpensas("Adicionales") = 0
            rExpensas("importe") = 0
            rExpensas("importeAlquiler") = 0
            rExpensas("ImporteExpensaAdicionalEslora") = 0
            rExpensas("ImporteExpensaAdicionalAlturaTotal") = 0
            rExpensas("importeTasaMunicipal") = 0
        Else
            rExpensas = rExpensasCliente(0)
        End If
        Return rExpensas
    End Function

    ''' <summary>
    ''' Returns the detail row for a cargo and a category/activity pair and creates it when missing.
    ''' Example filter: IdCliente = 42 AND IdLiquidacionCargo = 3 AND IdCategoria = 7 AND
    ''' IdActividad = 0.
    ''' </summary>
    Private Function BuscaCargosClientesAdicionales(ByVal dtClienteDetalle As DataTable, ByVal drLiquidacionesCargos As DataRow, ByVal drAdicionalLiquidacion As DataRow) As DataRow
        Dim rClientesAdicionales As DataRow
        Dim where As String = String.Empty


        If Not drLiquidacionesCargos Is Nothing Then
            where = String.Format("{0} = {1}", Socio.Columnas.IdCliente.ToString(), drLiquidacionesCargos(Socio.Columnas.IdCliente.ToString()))
            ' The cargo id is added to the filter only when it has a value, so in per-item mode
            ' each cargo's lines stay separate even for the same client.
            If Not String.IsNullOrWhiteSpace(drLiquidacionesCargos(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString()).ToString) Then
                where = where & String.Format(" AND {0} = {1}", LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString(), drLiquidacionesCargos(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString()).ToString)
            End If
        End If
        If Not drAdicionalLiquidacion Is Nothing Then
            where = where & String.Format(" AND {0} = {1}", LiquidacionDetalleCliente.Columnas.IdCategoria.ToString(), drAdicionalLiquidacion(LiquidacionDetalleCliente.Columnas.IdCategoria.ToString()))
            where = where & String.Format(" AND {0} = {1}", CategoriaActividad.Columnas.IdActividad.ToString(), drAdicionalLiquidacion(CategoriaActividad.Columnas.IdActividad.ToString()))

        End If
        Dim rClienteDetalles() As DataRow
        rClienteDetalles = dtClienteDetalle.Select(where)
        ' The first call for a pair creates the row and copies the client fields from the cargo
        ' row. Later calls find it through the same filter.
        If rClienteDetalles.Length = 0 Then
            rClientesAdicionales = dtClienteDetalle.NewRow
            dtClienteDetalle.Rows.Add(rClientesAdicionales)
            rClientesAdicionales(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString()) = drLiquidacionesCargos(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString())
            rClientesAdicionales(Socio.Columnas.IdCliente.ToString()) = drLiquidacionesCargos(Socio.Columnas.IdCliente.ToString())
            rClientesAdicionales(Socio.Columnas.IdFacturarA.ToString()) = drLiquidacionesCargos(Socio.Columnas.IdFacturarA.ToString())
            rClientesAdicionales(Socio.Columnas.Titular.ToString()) = drLiquidacionesCargos(Socio.Columnas.Titular.ToString())
            rClientesAdicionales(SocioFamiliar.Columnas.CodigoSocio.ToString()) = drLiquidacionesCargos(SocioFamiliar.Columnas.CodigoSocio.ToString())
            rClientesAdicionales(SocioFamiliar.Columnas.NombreSocio.ToString()) = drLiquidacionesCargos(SocioFamiliar.Columnas.NombreSocio.ToString())
            ' IdCategoriaSocio keeps the socio's own category from the cargo row, while
            ' IdCategoria below comes from the activity row.
            rClientesAdicionales(LiquidacionDetalleCliente.Columnas.IdCategoriaSocio.ToString()) = drLiquidacionesCargos(Socio.Columnas.IdCategoria.ToString())
            rClientesAdicionales(SiClub.Entidades.Categoria.Columnas.Descripcion.ToString()) = drLiquidacionesCargos(SiClub.Entidades.Categoria.Columnas.Descripcion.ToString())
            If Not drAdicionalLiquidacion Is Nothing Then
                rClientesAdicionales(LiquidacionDetalleCliente.Columnas.IdCategoria.ToString()) = drAdicionalLiquidacion(LiquidacionDetalleCliente.Columnas.IdCategoria.ToString())
                rClientesAdicionales(LiquidacionDetalleCliente.Columnas.CategoriaActividad.ToString()) = drAdicionalLiquidacion(LiquidacionDetalleCliente.Columnas.CategoriaActividad.ToString())
                rClientesAdicionales(CategoriaActividad.Columnas.IdActividad.ToString()) = drAdicionalLiquidacion(CategoriaActividad.Columnas.IdActividad.ToString())
                rClientesAdicionales(LiquidacionDetalleCliente.Columnas.Actividad.ToString()) = drAdicionalLiquidacion(Actividad.Columnas.Descripcion.ToString())
                ' When the activity row has no category/activity name, the category's Descripcion
                ' is used, so the invoice line text is not left empty.
                If String.IsNullOrEmpty(rClientesAdicionales(LiquidacionDetalleCliente.Columnas.CategoriaActividad.ToString()).ToString) Then
                    rClientesAdicionales(LiquidacionDetalleCliente.Columnas.CategoriaActividad.ToString()) = drAdicionalLiquidacion(SiClub.Entidades.Categoria.Columnas.Descripcion.ToString())
                End If
            End If
            ' Starting at 0 lets AgregaCargo add quantity and amount and divide by a
            ' CantidadPersonas that is at least the first quantity added.
            rClientesAdicionales(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString()) = 0
            rClientesAdicionales(LiquidacionDetalleCliente.Columnas.Precio.ToString()) = 0
            rClientesAdicionales("importe") = 0
        Else
            rClientesAdicionales = rClienteDetalles(0)
        End If
        Return rClientesAdicionales
    End Function


#End Region

End Class
