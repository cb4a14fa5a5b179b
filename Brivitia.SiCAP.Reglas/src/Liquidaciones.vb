' Business rules for liquidations. GrabarLiquidacionExpensaYMovimientos writes a complete period
' in one transaction: the header and detail, each expensa with its adicionales and infracciones,
' the movimientos update, the cuenta corriente comprobantes and their cuotas, and finally the
' adicionales' current cuota. Every data object shares the DataAccess in da, so any failure rolls
' back the whole period. BorraLiquidacion has no connection handling and is meant for a caller's
' open transaction. The two query methods go through the inherited EjecutaConConexion.
Imports Brivitia.SiCAP.Entidades
Public Class Liquidaciones
    Inherits Base

#Region "Constructores"

    ''' <summary>
    ''' Chains to the other constructor with a new DataAccess, so both paths set NombreEntidad and
    ''' da the same way.
    ''' </summary>
    Public Sub New()
        Me.New(New Datos.DataAccess())
    End Sub

    Public Sub New(accesoDatos As Datos.DataAccess)
        NombreEntidad = "Liquidaciones"
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos "

    ''' <summary>
    ''' periodo is not read; the period written comes from liq.PeriodoLiquidacion. MetodoGrabacion
    ''' and IdFuncion are only forwarded to each cuenta corriente insert.
    ''' </summary>
    Public Sub GrabarLiquidacionExpensaYMovimientos(periodo As Integer, _
                                                    liq As Entidades.Liquidacion, _
                                                    expensas As List(Of Entidades.Expensa), _
                                                    ctacteprop As List(Of Brivitia.Entidades.CuentaCorriente), _
                                                    ctactepagoprop As List(Of Brivitia.Entidades.CuentaCorrientePago), _
                                                    MetodoGrabacion As Brivitia.Entidades.Entidad.MetodoGrabacion, _
                                                    IdFuncion As String)

        ' Names the item being written at each step and is appended to the error message, giving
        ' text such as "message, Accion: Insertando Expensas, item: Inmueble: 12". Infracciones
        ' and the later updates do not set it, so a failure there shows the last item named before
        ' them.
        Dim accion As String = String.Empty
        Try

            da.OpenConection()
            da.BeginTransaction()

            'grabo Cabecera
            Dim liquidaciones As New SqlServer.Liquidaciones(da)
            ' The header is written first, then one detail row per LiquidacionDetalle. Each detail
            ' reads Proveedor, so Proveedor must not be Nothing.
            liquidaciones.Liquidaciones_I(liq.PeriodoLiquidacion, _
                                     liq.TotalLiquidacion, _
                                     liq.FechaLiquidacion)

            'grabo detalle
            Dim ld As New LiquidacionesDetalle(da)
            Dim dlc As New SqlServer.LiquidacionesDetalle(da)
            For Each l As Entidades.LiquidacionDetalle In liq.LiquidacionDetalle

                accion = "Insertando Liquidaciones, item: Rubro: " & l.IdRubroConcepto.ToString & _
                    ", Concepto: " & l.IdConcepto.ToString
                dlc.LiquidacionesDetalle_I(l.PeriodoLiquidacion, _
                       l.IdRubroConcepto, _
                        l.IdConcepto, _
                        l.Proveedor.IdProveedor, _
                        l.ImporteConcepto, _
                        l.NombreConcepto, _
                        l.NombreRubroConcepto, _
                        l.Proveedor.NombreProveedor, _
                        l.ImprimeProveedor)

            Next

            Dim dato As New SqlServer.Expensas(da)
            Dim datoAdi As New SqlServer.ExpensasAdicionales(da)
            Dim datoInm As New SqlServer.InmueblesAdicionales(da)
            Dim datoEinf As New SqlServer.ExpensasInfracciones(da)

            ' Each expensa is inserted before its own adicionales and infracciones, which carry
            ' its IdExpensa. Propietario must be set, because both its id and its name are read.
            For Each ex As Entidades.Expensa In expensas
                accion = "Insertando Expensas, item: Inmueble: " & ex.IdInmueble.ToString
                dato.Expensas_I(ex.IdExpensa, _
                                ex.PeriodoLiquidacion, _
                                ex.IdInmueble, _
                                ex.CoefParticipacion, _
                                ex.ExpensasInmueble, _
                                ex.Propietario.IdCliente, _
                                ex.Propietario.NombreCliente, _
                                ex.PrimerVto, _
                                ex.ImportePrimerVto, _
                                ex.SegundoVto, _
                                ex.ImporteSegundoVto, _
                                ex.TercerVto, _
                                ex.ImporteTercerVto, _
                                ex.CuartoVto, _
                                ex.ImporteCuartoVto, _
                                ex.QuintoVto, _
                                ex.ImporteQuintoVto, _
                                ex.SaldoAnterior, _
                                ex.SaldoConvenio)


                'adicionales
                For Each adi As Entidades.ExpensaAdicional In ex.Adicionales
                    accion = "Insertando Adicionales, item: Expensa: " & adi.IdExpensa.ToString & _
                        ", Adicional: " & adi.IdAdicional.ToString
                    datoAdi.ExpensasAdicionales_I(adi.IdExpensa, _
                                                  adi.IdAdicional, _
                                                  adi.NombreAdicional, _
                                                  adi.ImporteAdicional, _
                                                  adi.CantidadCuotas, _
                                                  adi.CuotaActual)

                Next

                ' Runs once per expensa, with its IdInmueble and the fixed value 100, after that
                ' expensa's adicionales are inserted.
                datoInm.InmueblesAdicionales_D(ex.IdInmueble, 100)


                'Infracciones
                For Each inf As Entidades.ExpensaInfraccion In ex.Infracciones
                    ' Only the id of the nested IdMovimientoInfraccion object is stored.
                    datoEinf.ExpensasInfracciones_I(inf.IdExpensa, inf.IdMovimientoInfraccion.IdMovimientoInfraccion)
                Next


            Next

            Dim mol As New MovimientosLiquidacion(da)
            ' Runs after all expensas are written, using the header's period and date.
            mol.ActualizarMovimientosSinLiquidar(liq.PeriodoLiquidacion, liq.FechaLiquidacion)

            'grabo cta cte
            Dim rcc As New Brivitia.SqlServer.CuentasCorrientes(da)
            For Each ccp As Brivitia.Entidades.CuentaCorriente In ctacteprop
                accion = "Insertando CtaCte, item: Comprobante: " & ccp.TipoComprobante.IdTipoComprobante & " " & ccp.Letra & " " & ccp.CentroEmisor.ToString & "-" & ccp.NumeroComprobante.ToString

                ' Comprobante headers are inserted before the cuota rows, which point back to
                ' them. Cliente, Vendedor, FormaPago and CuentaBancariaTransfBanc must all be set,
                ' since their ids are read. The literal arguments are the same for every row.
                rcc.CuentasCorrientes_I(ccp.IdSucursal, _
                               ccp.TipoComprobante.IdTipoComprobante, _
                               ccp.Letra, _
                               ccp.CentroEmisor, _
                               ccp.NumeroComprobante, _
                               ccp.Fecha, _
                               ccp.FechaVencimiento, _
                               ccp.ImporteTotal, _
                               ccp.Cliente.IdCliente, _
                               ccp.Vendedor.IdEmpleado, _
                               ccp.FormaPago.IdFormasPago, _
                               ccp.Observacion, _
                               ccp.Saldo, _
                               0, _
                               ccp.ImportePesos, _
                               ccp.ImporteDolares, _
                               ccp.ImporteTickets, _
                               ccp.ImporteTarjetas, _
                               ccp.ImporteCheques, _
                               ccp.ImporteTransfBancaria, _
                               ccp.CuentaBancariaTransfBanc.IdCuentaBancaria, _
                               ccp.ImporteRetenciones, _
                               ccp.Usuario, _
                               ccp.IdEstado, _
                               ccp.FechaActualizacion, _
                               ccp.IdClienteCtaCte, _
                               ccp.IdCategoria, _
                               ccp.SaldoCtaCte, _
                               MetodoGrabacion, _
                               IdFuncion, _
                               True, _
                               1, _
                               1, _
                               0, _
                               ccp.Referencia, _
                               ccp.IdSucursalVinculado, _
                               ccp.IdTipoComprobanteVinculado, _
                               ccp.LetraVinculado, _
                               ccp.CentroEmisorVinculado, _
                               ccp.NumeroComprobanteVinculado, _
                               ccp.CotizacionDolar, _
                               ccp.FechaTransferencia, _
                               ccp.FechaExportacion, _
                               ccp.Direccion, _
                               ccp.IdLocalidad, _
                               Nothing, _
                               String.Empty, _
                               String.Empty, _
                               Nothing, _
                               Nothing, _
                               0, _
                               False, _
                               Nothing)

            Next
            ' Declared outside the loop and overwritten on each pass with the parent comprobante
            ' of the current cuota.
            Dim iDTipoComproCuenta As String = Nothing
            Dim iDComproCuenta As String = Nothing
            Dim centroEmisorCta As Integer = 0
            Dim nroComproCuenta As Long = 0
            Dim cantidadAco As Integer = 0
            Dim ctacteCuotasProp As New Brivitia.SqlServer.CuentasCorrientesPagos(da)

            For Each ccc As Brivitia.Entidades.CuentaCorrientePago In ctactepagoprop

                accion = "Insertando CtaCte Detalle, item: Comprobante: " & ccc.TipoComprobante.IdTipoComprobante & " " & ccc.Letra & " " & ccc.CentroEmisor.ToString & "-" & ccc.NumeroComprobante.ToString

                ' Copies the parent cuenta corriente's tipo, Letra, centro emisor and número.
                ' These are passed after the cuota's own identity to tie the cuota to that
                ' comprobante.
                iDTipoComproCuenta = ccc.CuentaCorriente.TipoComprobante.IdTipoComprobante
                iDComproCuenta = ccc.CuentaCorriente.Letra
                centroEmisorCta = ccc.CuentaCorriente.CentroEmisor
                nroComproCuenta = ccc.CuentaCorriente.NumeroComprobante

                ' Every cuota row is written with this set to 1.
                cantidadAco = 1

                ctacteCuotasProp.CuentasCorrientesPagos_I(ccc.IdSucursal, _
               ccc.TipoComprobante.IdTipoComprobante, _
               ccc.Letra, _
               ccc.CentroEmisor, _
               ccc.NumeroComprobante, _
               ccc.Cuota, _
               ccc.FechaEmision, _
               ccc.FechaVencimiento, _
               ccc.ImporteCuota, _
               ccc.SaldoCuota, _
               ccc.CuentaCorriente.FormaPago.IdFormasPago, _
               ccc.CuentaCorriente.Observacion, _
               iDTipoComproCuenta, _
               nroComproCuenta, _
               centroEmisorCta, _
               cantidadAco, _
               iDComproCuenta, _
               ccc.DescuentoRecargoPorc, _
               ccc.DescuentoRecargo, _
               0, _
               0, _
               ccc.FechaVencimiento2, _
               ccc.ImporteCuota2, _
               ccc.FechaVencimiento3, _
               ccc.ImporteCuota3, _
               ccc.FechaVencimiento4, _
               ccc.ImporteCuota4, _
               ccc.FechaVencimiento5, _
               ccc.ImporteCuota5, _
               String.Empty, _
               0, _
               0)

            Next

            ' This is the last step, after every insert. For each adicional assigned in the period
            ' that has CantidadCuotas, the adicional's current cuota is set to the row's
            ' CuotaActual unchanged, whereas the deletion path writes CuotaActual minus 1. Rows
            ' with empty or DBNull CantidadCuotas are skipped.
            Dim datoAdicional As New SqlServer.Adicionales(da)
            Dim dt As DataTable = datoAdi.GetAdicionalesAsignados(liq.PeriodoLiquidacion)

            For Each dr As DataRow In dt.Rows
                If Not String.IsNullOrEmpty(dr("CantidadCuotas").ToString) Then
                    datoAdicional.Adicionales_UCuotaActual(Integer.Parse(dr("IdAdicional").ToString), (Integer.Parse(dr("CuotaActual").ToString)))
                End If
            Next

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            ' The rollback undoes every insert of the period. The new exception carries only the
            ' original message plus the accion text.
            Throw New System.Exception(ex.Message & ", Accion: " & accion)
        Finally
            da.CloseConection()
        End Try
    End Sub


    ''' <summary>
    ''' No connection or transaction is opened here, so the caller must hold both on da. The period
    ''' deletion in the Expensas rules calls it this way.
    ''' </summary>
    Public Sub BorraLiquidacion(ByVal periodo As Integer)
        Dim dato As New SqlServer.Liquidaciones(da)
        dato.BorraLiquidacion(periodo)
    End Sub

    Public Function GetUltimaLiquidacion() As Integer

        ' The data object is built inside the lambda passed to the inherited EjecutaConConexion,
        ' and that call's Integer result is returned.
        Return EjecutaConConexion(Of Integer)(Function()
                                                  Dim dato As New SqlServer.Liquidaciones(da)
                                                  Return dato.GetUltimaLiquidacion()

                                              End Function)

    End Function

    ''' <summary>
    ''' fecha is an Integer and is passed unchanged to the data query.
    ''' </summary>
    Public Function GetFechaLiqExiste(fecha As Integer) As DataTable

        Return EjecutaConConexion(Of DataTable)(Function()
                                                    Dim dato As New SqlServer.Liquidaciones(da)
                                                    Return dato.GetFechaLiqExiste(fecha)
                                                End Function)
    End Function

#End Region

End Class
