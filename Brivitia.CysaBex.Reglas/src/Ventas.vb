' Posts a sale document built from a list of product rows and reads one back with its client,
' taxes, seller and payment form rebuilt. Posting prices each row, groups tax by rate and checks
' the final-consumer document limit. It then takes the next number for the branch, type, letter
' and point of sale, adds any IIBB perceptions and an optional current-account instalment, and
' inserts everything through one shared DataAccess (da). The connection and transaction are
' opened, committed and closed only when no open connection was found on entry, so a caller can
' run several postings inside its own transaction. Reading back delegates to the base class and
' then overwrites the parts that posting derived from the client and the tax rows.
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.SqlServer
Imports Brivitia.SqlServer
Imports System.Data


''' <summary>
''' Specialises the base sales rules with posting and reading that use the client, fiscal category
''' and extra fields (vessel, bed) of this module.
''' </summary>
Public Class Ventas
    Inherits Brivitia.Reglas.Ventas

    ''' <summary>
    ''' Rounding decimals for unit prices and tax amounts, read once per instance, so a later
    ''' settings change needs a new instance.
    ''' </summary>
    Dim _decimalesRedondeoEnPrecio As Integer
    ''' <summary>
    ''' Conversion factor of currency 2 as it stood when the instance was built; it is written into
    ''' each posted sale as CotizacionDolar.
    ''' </summary>
    Dim _cotizacionDolarActual As Decimal

    ''' <summary>
    ''' Builds its own DataAccess, so postings from this instance share no transaction with other
    ''' objects.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    ''' <summary>
    ''' Callers that already hold an open transaction on accesoDatos pass it here, so
    ''' GrabarComprobanteAutomatico joins that transaction instead of opening its own.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        Me.NombreEntidad = "Ventas"
        Me.da = accesoDatos
        _decimalesRedondeoEnPrecio = Publicos.Facturacion.Redondeo.FacturacionDecimalesRedondeoEnPrecio
        _cotizacionDolarActual = New Brivitia.Reglas.Monedas().GetUna(2).FactorConversion

    End Sub

    ''' <summary>
    ''' Mutates each item of itemsProductos in place and attaches the same list to the sale, so the
    ''' caller sees the priced rows afterwards. It returns a Venta holding only the key fields:
    ''' branch, type, letter, point of sale and number. Any exception rolls back only a transaction
    ''' this call opened itself and is then rethrown.
    ''' </summary>
    Public Overloads Function GrabarComprobanteAutomatico(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, _
                                               ByVal _clienteE As Brivitia.CysaBex.Entidades.Cliente, ByVal fecha As Date, ByVal idVendedor As Integer, _
                                               ByVal idFormasPago As Integer, ByVal observacion As String, _
                                               ByVal numeroCuota As Integer, ByVal categoriaCliente As Brivitia.CysaBex.Entidades.Categoria, _
                                               ByVal itemsProductos As List(Of Brivitia.Entidades.VentaProducto), _
                                               ByVal observacionDetalladas As List(Of Brivitia.Entidades.VentaObservacion), _
                                               ByVal metodoGrabacion As Brivitia.Entidades.Entidad.MetodoGrabacion, _
                                               ByVal idFuncion As String, ByVal embarcacion As Embarcacion,
                                               ByVal cama As Cama) As Brivitia.Entidades.Venta


        Dim _importeTotal As Decimal
        Dim _subtotal As Decimal
        Dim _ventasImpuestos As List(Of Brivitia.Entidades.VentaImpuesto)
        Dim _totalImpuestos As Decimal
        Dim _kilos As Decimal
        Dim _importeBruto As Decimal

        ' Never changes below, so every row and every tax group gets the same tax type.
        Dim _idTipoImpuesto As TipoImpuesto.Tipos = TipoImpuesto.Tipos.ResponsableInscripto

        Dim fc As CategoriaFiscal
        ' Reads the first cash box listed, before any connection or transaction is opened; an
        ' empty table makes Rows(0) throw here.
        Dim idCaja As Integer = CInt(New CajasNombres().GetAll().Rows(0).Item("IdCaja").ToString)

        ' True when the caller already opened da; then commit, rollback and close are left to that
        ' caller.
        Dim conexionIniciadaAnteriormente As Boolean = ((Not da.Connection Is Nothing) AndAlso da.Connection.State = ConnectionState.Open)

        Try

            If Not conexionIniciadaAnteriormente Then
                da.OpenConection()
                da.BeginTransaction()
            End If

            Dim _publicos As New Publicos

            _ventasImpuestos = New List(Of Brivitia.Entidades.VentaImpuesto)
            ' The company's own fiscal category; together with the client's category it decides
            ' below whether prices carry VAT inside them or have it added.
            fc = New Brivitia.Reglas.CategoriasFiscales(da)._GetUno(Publicos.CategoriaFiscalEmpresa)

            Dim _ventaImpuesto As New Brivitia.Entidades.VentaImpuesto

            Dim pesoFILA As Decimal = 0
            _kilos = 0D
            _importeBruto = 0D
            _subtotal = 0D
            _totalImpuestos = 0D
            _importeTotal = 0D
            Dim precioLista As Decimal = 0
            Dim precioNeto As Decimal = 0

            Dim alicuota As Decimal = 0
            Dim porcIVA As Decimal = 0
            Dim precioFILA As Decimal = 0
            Dim precioBruto As Decimal = 0
            Dim IVAContenido As Decimal = 0
            Dim es_nuevoRegistroImpuestos As Boolean = False

            ' Each pass prices one row and adds its amounts both to the group for its tax rate and
            ' to the sale totals.
            For Each _productoAux As VentaProducto In itemsProductos

                alicuota = _productoAux.Producto.Alicuota
                Dim idMoneda As Integer = _productoAux.Producto.Moneda.IdMoneda

                ' Derives both a net and a VAT-inclusive list price from whichever one the
                ' settings say PrecioLista holds. With alicuota 21 and 2 decimals, a PrecioLista
                ' of 121 with prices including VAT gives net 100.00 and list 121; a PrecioLista of
                ' 100 without VAT gives net 100 and list 121.00.
                If Publicos.PreciosConIVA Then
                    precioNeto = Decimal.Round((_productoAux.PrecioLista / (1D + (alicuota / 100D))), _decimalesRedondeoEnPrecio)
                    precioLista = _productoAux.PrecioLista
                Else
                    precioNeto = _productoAux.PrecioLista
                    precioLista = Decimal.Round(_productoAux.PrecioLista * (1D + (alicuota / 100D)), _decimalesRedondeoEnPrecio)
                End If

                pesoFILA = 0D

                If _productoAux.Producto.Kilos <> 0D Then
                    ' Weight is kept to 3 decimals, and only rows whose product has a weight add
                    ' to the sale kilos.
                    pesoFILA = Decimal.Round((_productoAux.Producto.Kilos * _productoAux.Cantidad), 3)
                    _kilos = _kilos + pesoFILA
                End If

                ' The net price is used when both parties itemise VAT, or when either party does
                ' not use taxes at all; every other case uses the VAT-inclusive price. This uses
                ' And/Or, so all parts are evaluated.
                If (_clienteE.CategoriaFiscal.IvaDiscriminado And fc.IvaDiscriminado) _
                Or (Not _clienteE.CategoriaFiscal.UtilizaImpuestos) Or (Not fc.UtilizaImpuestos) Then
                    precioFILA = precioNeto
                Else
                    precioFILA = precioLista
                End If

                porcIVA = alicuota / 100D

                precioBruto = precioFILA

                ' VAT is taken out of the price when either party does not itemise it, and added
                ' on top when both do. Example at 21%: a price of 121 gives 121 - 121/1.21 =
                ' 21.00, and a net price of 100 gives 100 * 0.21 = 21.00.
                If Not _clienteE.CategoriaFiscal.IvaDiscriminado OrElse Not fc.IvaDiscriminado Then
                    'Si el cliente o la empresa no discriminan IVA, el IVA está contenido en el precio
                    IVAContenido = CType(precioBruto - ((precioBruto) / (1D + porcIVA)), Decimal)
                    IVAContenido = Decimal.Round(IVAContenido, _decimalesRedondeoEnPrecio)
                Else
                    IVAContenido = CType(precioBruto * porcIVA, Decimal)
                    IVAContenido = Decimal.Round(IVAContenido, _decimalesRedondeoEnPrecio)
                End If

                ' Each row is stamped with the current user's branch and name, and its discounts,
                ' stock, cost and commissions are set to zero.
                _productoAux.IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.Id
                _productoAux.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                _productoAux.DescuentoRecargoPorc1 = 0D
                _productoAux.DescuentoRecargoPorc2 = 0D
                _productoAux.DescuentoRecargo = 0D
                _productoAux.Precio = precioFILA
                _productoAux.Stock = 0D
                _productoAux.Costo = 0D
                _productoAux.Precio = precioFILA
                _productoAux.Kilos = pesoFILA
                _productoAux.PrecioNeto = precioBruto
                _productoAux.AlicuotaImpuesto = alicuota
                _productoAux.ImporteImpuesto = IVAContenido
                ' Each row looks up the same tax type again; the same ti instance also builds any
                ' new tax group below.
                Dim ti As New Brivitia.Reglas.TiposImpuestos
                _productoAux.TipoImpuesto = ti.GetUno(_idTipoImpuesto)
                _productoAux.ComisionVendedorPorc = 0D
                _productoAux.ComisionVendedor = 0D
                ' Row total is the unit price times quantity, without further rounding.
                _productoAux.ImporteTotal = precioFILA * _productoAux.Cantidad

                _productoAux.NombreListaPrecios = ""


                ' Row-level amounts for the tax groups: unit values times quantity.
                Dim _precioBruto1 As Decimal = precioFILA * _productoAux.Cantidad
                Dim _precioNeto1 As Decimal = precioBruto * _productoAux.Cantidad
                Dim _importeIVAContenido1 As Decimal = IVAContenido * _productoAux.Cantidad

                ' When VAT is contained, the extended price is brought back to net. Example: 2
                ' units at 121 give 242, which becomes 200.00; the contained VAT is 42, so the
                ' group total is 200 + 42 = 242.
                If Not _clienteE.CategoriaFiscal.IvaDiscriminado OrElse Not fc.IvaDiscriminado Then
                    _precioBruto1 = Decimal.Round(_precioBruto1 / (1D + (alicuota / 100D)), _decimalesRedondeoEnPrecio)
                    _precioNeto1 = Decimal.Round(_precioNeto1 / (1D + (alicuota / 100D)), _decimalesRedondeoEnPrecio)
                End If
                ' Despite its name, the flag turns True when a group with this rate already
                ' exists, and then no new group is created.
                es_nuevoRegistroImpuestos = False
                ' Groups are keyed by rate alone, so rows with equal rates share one group and the
                ' list never holds two groups for the same rate.
                For Each _ventaImpuestoAux As Brivitia.Entidades.VentaImpuesto In _ventasImpuestos
                    If _ventaImpuestoAux.Alicuota = _productoAux.AlicuotaImpuesto Then

                        _ventaImpuestoAux.TipoImpuesto.IdTipoImpuesto = _productoAux.TipoImpuesto.IdTipoImpuesto
                        _ventaImpuestoAux.Bruto += _precioBruto1
                        _ventaImpuestoAux.Neto += _precioNeto1
                        _ventaImpuestoAux.Importe += _importeIVAContenido1
                        _ventaImpuestoAux.Total += _precioNeto1 + _importeIVAContenido1

                        es_nuevoRegistroImpuestos = True

                    End If
                Next

                ' First row with a new rate starts its group. Total is always kept as Neto plus
                ' Importe, the same rule GetUna applies when reading back.
                If Not es_nuevoRegistroImpuestos Then
                    _ventaImpuesto = New Brivitia.Entidades.VentaImpuesto
                    With _ventaImpuesto
                        .TipoImpuesto = ti.GetUno(_idTipoImpuesto)
                        .Alicuota = alicuota
                        .Bruto = _precioBruto1
                        .Neto = _precioNeto1
                        .Importe = _importeIVAContenido1
                        .Total = .Neto + .Importe
                    End With
                    _ventasImpuestos.Add(_ventaImpuesto)
                End If

                ' Sale totals add up the same row values as the groups, so the sum of the groups'
                ' Bruto, Neto and Importe equals the gross, subtotal and taxes here.
                _importeBruto = _importeBruto + _precioBruto1
                _subtotal = _subtotal + _precioNeto1
                _totalImpuestos = _totalImpuestos + _importeIVAContenido1
                _importeTotal = _importeTotal + _precioNeto1 + _importeIVAContenido1

            Next

            'Grabar Comprobante
            Dim _ventaE As Brivitia.Entidades.Venta

            ' The header uses the client form returned by GetEntidadClienteDelSiGA2, and a CUIT
            ' stored as "0" is treated as none.
            Dim _clienteE2 As Brivitia.Entidades.Cliente = _clienteE.GetEntidadClienteDelSiGA2
            If _clienteE2.Cuit = "0" Then _clienteE2.Cuit = String.Empty

            Dim _tipoComprobante As Brivitia.Entidades.TipoComprobante = New Brivitia.Reglas.TiposComprobantes().GetUno(idTipoComprobante)


            'Control Tope Consumidor Final
            If Not _clienteE2.CategoriaFiscal.IvaDiscriminado _
                         And Not _clienteE2.CategoriaFiscal.SolicitaCUIT _
                         And Not _clienteE2.CategoriaFiscal.LetraFiscal = "E" _
                         And _importeTotal >= Publicos.Facturacion.FacturacionControlaTopeCF _
                         And _clienteE2.NroDocCliente = 0 _
                         AndAlso (Publicos.Facturacion.FacturacionControlaDNIClienteConsumidorFinal _
                                    Or Not Publicos.Facturacion.FacturacionControlaDNIClienteConsumidorFinal _
                                        And (_tipoComprobante.GrabaLibro Or _tipoComprobante.EsPreElectronico)) Then

                ' Thrown before any number is taken or any row is written. The check needs a
                ' client whose category neither itemises VAT nor asks for CUIT, whose letter is
                ' not "E", with no document number, and a total at or above the limit. The setting
                ' for controlling DNI makes it apply to every document type; without that setting
                ' it applies only to types that post to the book or are pre-electronic.
                Throw New Exception(String.Format("El cliente {1} - {2} ({3}) no tiene cargado DNI{0}" & _
                                      "El importe del comprobante es de $ {4:N2}{0}{0}" & _
                                      "DNI es obligatorio a partir de $ {5:N2}).", Environment.NewLine,
                                      _clienteE2.CodigoCliente, _clienteE2.NombreCliente, _clienteE2.CategoriaFiscal.NombreCategoriaFiscal,
                      _importeTotal, Publicos.Facturacion.FacturacionControlaTopeCF))

            End If

            ' Insert helper bound to the same da, so the insert joins the current transaction.
            Dim _ventaSIGA As New VentasSIGA(da)
            _ventaE = New Brivitia.Entidades.Venta()

            With _ventaE
                .TipoComprobante = _tipoComprobante
                .Cliente = _clienteE2
                .Direccion = .Cliente.Direccion
                .IdLocalidad = .Cliente.IdLocalidad
                .CategoriaFiscal = .Cliente.CategoriaFiscal
                ' A category given by the caller overrides the client's own, unless it is Nothing
                ' or has id 0.
                If categoriaCliente Is Nothing OrElse categoriaCliente.IdCategoria = 0 Then
                    .IdCategoria = .Cliente.IdCategoria
                Else
                    .IdCategoria = categoriaCliente.IdCategoria
                End If

                .Cuit = .Cliente.Cuit
                .TipoDocCliente = .Cliente.TipoDocCliente
                .NroDocCliente = .Cliente.NroDocCliente

                ' Types whose enabled letters are exactly "X" always post as X; all others take
                ' the letter of the client's fiscal category.
                If (.TipoComprobante.LetrasHabilitadas = "X") Then
                    .LetraComprobante = "X"
                Else
                    .LetraComprobante = .CategoriaFiscal.LetraFiscal
                End If

                .IdSucursal = idSucursal
                .Usuario = Brivitia.Entidades.Usuario.Actual.Nombre

                '----------------------------------------------------------------------------------
                ' Establecemos los valores de la impresora y el punto de venta
                '----------------------------------------------------------------------------------
                .Impresora = New Impresoras().GetPorSucursalPCTipoComprobante(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, My.Computer.Name, .TipoComprobante.IdTipoComprobante)
                ' Point of sale comes from the printer set up for this branch, machine and
                ' document type. It must be set before numbering, because the next number is per
                ' branch, type, letter and point of sale.
                .CentroEmisor = .Impresora.CentroEmisor

                '----------------------------------------------------------------------------------
                ' Obtenemos el número de comprobante de la tabla VentasNumeros
                '----------------------------------------------------------------------------------
                Dim _lugar As Sucursal
                ' Reuses the current user's branch object when it matches, and otherwise loads the
                ' branch through da.
                If Brivitia.Entidades.Usuario.Actual.Sucursal.Id = .IdSucursal Then
                    _lugar = Brivitia.Entidades.Usuario.Actual.Sucursal
                Else
                    _lugar = New Brivitia.Reglas.Sucursales(da).GetUna(.IdSucursal, False)
                End If
                Dim vn As New Brivitia.Reglas.VentasNumeros(da)
                ' Number taken inside the transaction; if anything later throws, a transaction
                ' opened here is rolled back along with it.
                .NumeroComprobante = vn.GetProximoNumero(_lugar, .TipoComprobante.IdTipoComprobante, .LetraComprobante, .CentroEmisor, False)

                ' Si el número ya existe en Ventas, no se puede continuar
                Dim _ventaSQL As New Brivitia.SqlServer.Ventas(da)
                ' A number already present in Ventas or in the current account stops the posting
                ' with a message naming the full document key.
                If _ventaSQL.Existe(.IdSucursal, .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante) Then
                    Throw New Exception(String.Format("Se va a generar el comprobante {0} {1} {2:0000}-{3:00000000} y el mismo ya se encuentra" & _
                                                     " registrado en Ventas. No es posible continuar", .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante))
                End If

                ' Si el número ya existe en Cuenta Corriente, no se puede continuar
                Dim _cuentaCorrienteSQL As New Brivitia.SqlServer.CuentasCorrientes(da)
                If _cuentaCorrienteSQL.Existe(.IdSucursal, .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante) Then
                    Throw New Exception(String.Format("Se va a generar el comprobante {0} {1} {2:0000}-{3:00000000} y el mismo ya se encuentra" & _
                                                     " registrado en Cuenta Corriente. No es posible continuar", .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante))
                End If

                ' Vendedor and FormaPago are loaded without da, so these lookups run outside the
                ' current transaction.
                .Fecha = fecha
                .Vendedor = New Brivitia.Reglas.Empleados().GetUno(idVendedor)
                .FormaPago = New Brivitia.Reglas.VentasFormasPago().GetUna(idFormasPago)
                .Observacion = observacion
                .VentasImpuestos = _ventasImpuestos
                .ImpuestosVarios = Nothing

                ' Header amounts before perceptions; discounts and surcharges are always zero on
                ' these documents.
                .ImporteBruto = _importeBruto
                .DescuentoRecargo = 0
                .DescuentoRecargoPorc = 0
                .Subtotal = _subtotal
                .TotalImpuestos = _totalImpuestos
                .ImporteTotal = _importeTotal
                .Kilos = _kilos

                .VentasProductos = itemsProductos
                .Bultos = 0
                .ValorDeclarado = 0

                ' Por ahora no agregamos transportista
                .Transportista = Nothing

                .NumeroLote = 0

                .VentasObservaciones = observacionDetalladas

                .Cheques = Nothing
                .Tarjetas = Nothing
                .ImportePesos = 0
                .ImporteTickets = 0
                .ChequesRechazados = Nothing

                .CantidadLotes = 0
                .VentasProductosLotes = Nothing

                ' Row costs were all set to zero, so the margin recorded equals the subtotal.
                .Utilidad = _subtotal
                .CotizacionDolar = _cotizacionDolarActual

                .ComisionVendedor = 0
                .MercDespachada = False
                .IdCaja = idCaja
                .ReemplazaComprobante = False

                Dim PercepcionIIBB As List(Of Brivitia.Entidades.PercepcionVentaCalculo) = New List(Of Brivitia.Entidades.PercepcionVentaCalculo)
                Dim BaseImponible As Decimal = 0
                Dim total_PercepcionIIBB As Decimal = 0

                ' Perceptions apply only when the category is liable, the client has activity rows
                ' for its province, and the type posts to the book and is commercial, or is
                ' pre-electronic.
                If .CategoriaFiscal.EsPasiblePercIIBB Then
                    Dim dtJurisdiccionCliente As DataTable = New Brivitia.Reglas.ClientesActividades().GetClientesActividades(.Cliente.IdCliente, .Cliente.Localidad.IdProvincia, .CategoriaFiscal.IdCategoriaFiscal)
                    If Not dtJurisdiccionCliente.Rows.Count = 0 Then
                        Dim fcf As New Brivitia.Reglas.FacturacionComunes
                        If (.TipoComprobante.GrabaLibro And .TipoComprobante.EsComercial) Or .TipoComprobante.EsPreElectronico Then
                            ' Fed with the subtotal and total before perceptions, so they never
                            ' compound. Each perception is rounded to 2 decimals before summing;
                            ' for example, 12.346 and 3.001 add 15.35 to both the total and the
                            ' taxes.
                            PercepcionIIBB = GetMontoPercepcionIIBB(.Cliente, dtJurisdiccionCliente, .Subtotal, .ImporteTotal, .Fecha)
                            If Not PercepcionIIBB Is Nothing Then
                                total_PercepcionIIBB = 0
                                For Each _perc As Brivitia.Entidades.PercepcionVentaCalculo In PercepcionIIBB
                                    total_PercepcionIIBB += Math.Round(_perc.Monto, 2)
                                    BaseImponible = _perc.BaseImponible
                                Next
                            End If
                            ' Builds the ImpuestosVarios table from the perception list, and runs
                            ' even when GetMontoPercepcionIIBB returned Nothing.
                            fcf.CargarRetenciones(Nothing, PercepcionIIBB, 0, 0)
                            .ImpuestosVarios = fcf.ImpuestosVarios
                            .ImporteTotal += total_PercepcionIIBB
                            .TotalImpuestos += total_PercepcionIIBB
                        End If
                    End If
                End If

                ' Collector comes from the IdCobrador of the client passed in, not of the
                ' converted client.
                .Palets = 1
                .Cobrador = New Brivitia.Reglas.Empleados().GetUno(_clienteE.IdCobrador)
            End With

            ' Si el comprobante genera saldo y tiene demora de pago actualizamos tabla CuentaCorriente
            ' adicionalmente
            If _ventaE.TipoComprobante.ActualizaCtaCte AndAlso _ventaE.FormaPago.Dias > 0 _
            AndAlso Publicos.TieneModuloCuentaCorrienteClientes Then
                ' Agregamos la cuota
                Dim cuotaCliente As New CuentaCorrientePago()
                'No controlamos cuotas
                cuotaCliente.ImporteCuota = _ventaE.ImporteTotal
                ' Creates one instalment for the whole total, perceptions included, due
                ' FormaPago.Dias after the sale date; a 30-day form falls due 30 days after Fecha.
                ' This happens only for cash-and-carry-free forms (Dias > 0), types that update
                ' the current account, and when that module is enabled.
                cuotaCliente.SaldoCuota = cuotaCliente.ImporteCuota
                cuotaCliente.FechaVencimiento = _ventaE.Fecha.AddDays(_ventaE.FormaPago.Dias)
                'Este es el numero de cuota
                cuotaCliente.Cuota = numeroCuota
                _ventaE.CuentaCorriente.Pagos.Add(cuotaCliente)
            End If

            'Datos de la separación
            'Agregar al objeto Entidad Ventas
            _ventaE.IdEmbarcacion = If(embarcacion Is Nothing, 0, embarcacion.IdEmbarcacion)
            ' Each vessel and bed field falls back to 0 or an empty string when its object is
            ' Nothing, so the insert always gets values.
            _ventaE.CodigoEmbarcacion = If(embarcacion Is Nothing, 0, embarcacion.CodigoEmbarcacion)
            _ventaE.NombreEmbarcacion = If(embarcacion Is Nothing, String.Empty, embarcacion.NombreEmbarcacion)
            _ventaE.IdCategoriaEmbarcacion = If(embarcacion Is Nothing, 0, embarcacion.CategoriaEmbarcacion.IdCategoriaEmbarcacion)
            _ventaE.NombreCategoriaEmbarcacion = If(embarcacion Is Nothing, String.Empty, embarcacion.CategoriaEmbarcacion.NombreCategoriaEmbarcacion)

            _ventaE.IdCama = If(cama Is Nothing, 0, CInt(cama.IdCama))
            _ventaE.CodigoCama = If(cama Is Nothing, String.Empty, CType(cama.CodigoCama, String))

            _ventaE.IdNave = CShort(If(cama Is Nothing, 0, cama.IdNave))
            _ventaE.NombreNave = If(cama Is Nothing, String.Empty, cama.NombreNave)

            _ventaE.IdCategoriaCama = If(cama Is Nothing, 0, cama.CategoriaCama.IdCategoriaCama)
            _ventaE.NombreCategoriaCama = If(cama Is Nothing, String.Empty, cama.NombreCategoriaCama)


            ' Inserts the header, rows, taxes and any instalment inside the same transaction;
            ' metodoGrabacion and idFuncion are passed through unchanged.
            _ventaSIGA.Inserta(_ventaE, metodoGrabacion, idFuncion)

            'Devolvemos la clave del comprobante grabado
            Dim _entidad As New Brivitia.Entidades.Venta

            ' Only the key is returned, so callers needing the full document read it back with
            ' GetUna.
            _entidad.IdSucursal = _ventaE.IdSucursal
            _entidad.TipoComprobante = _ventaE.TipoComprobante
            _entidad.LetraComprobante = _ventaE.LetraComprobante
            _entidad.CentroEmisor = _ventaE.CentroEmisor
            _entidad.NumeroComprobante = _ventaE.NumeroComprobante

            ' Commit happens only after the insert succeeds and only when this call opened the
            ' transaction.
            If Not conexionIniciadaAnteriormente Then
                da.CommitTransaction()
            End If

            Return _entidad

        Catch ex As Exception
            If Not conexionIniciadaAnteriormente Then
                ' Rollback covers the number taken and any rows already inserted; Throw then
                ' rethrows the original exception with its stack trace.
                da.RollbakTransaction()
            End If
            Throw
        Finally
            ' Runs after commit or rollback, and closes only a connection this call opened.
            If Not conexionIniciadaAnteriormente Then
                da.CloseConection()
            End If
        End Try
    End Function

    ''' <summary>
    ''' The sale as GrabarComprobanteAutomatico posted it: the client with its fiscal category, address and town as the
    ''' invoice took them, the taxes by rate (their net, VAT and gross make the subtotal, taxes and gross amount), the
    ''' payment form and seller it was posted with, and the printer of its point of sale.
    ''' </summary>
    Public Overrides Function GetUna(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As Brivitia.Entidades.Venta
        ' Runs the whole read inside EjecutaConConexion, so every lookup below shares da.
        Return EjecutaConConexion(Function()
                                      Dim v As Brivitia.Entidades.Venta = MyBase.GetUna(idSucursal, idTipoComprobante, letra, centroEmisor, numero)
                                      Dim sq As New Brivitia.SqlServer.Ventas(da)
                                      ' The header row supplies the payment form and seller ids,
                                      ' each read as 0 when DBNull; an empty result makes Rows(0)
                                      ' throw.
                                      Dim dr As DataRow = sq.Ventas_G1(idSucursal, idTipoComprobante, letra, centroEmisor, numero).Rows(0)
                                      ' Replaces the base client with the form posting used, then
                                      ' copies its category, address, town and CUIT onto the sale,
                                      ' as GrabarComprobanteAutomatico did.
                                      v.Cliente = New Clientes(da)._GetUno(v.Cliente.IdCliente).GetEntidadClienteDelSiGA2
                                      v.CategoriaFiscal = v.Cliente.CategoriaFiscal
                                      v.Direccion = v.Cliente.Direccion
                                      v.Localidad = v.Cliente.Localidad
                                      v.IdLocalidad = v.Cliente.IdLocalidad
                                      v.Cuit = v.Cliente.Cuit
                                      v.FormaPago = New Brivitia.Reglas.VentasFormasPago(da)._GetUno(If(IsDBNull(dr("IdFormasPago")), 0, dr("IdFormasPago")))
                                      v.Vendedor = New Brivitia.Reglas.Empleados(da).GetUno(If(IsDBNull(dr("IdVendedor")), 0, CInt(dr("IdVendedor"))))
                                      ' Carries only the key fields that identify the printer;
                                      ' nothing else of it is loaded.
                                      v.Impresora = New Brivitia.Entidades.Impresora With {.IdSucursal = idSucursal, .IdTipoComprobante = idTipoComprobante, .CentroEmisor = centroEmisor}
                                      v.VentasImpuestos = New List(Of Brivitia.Entidades.VentaImpuesto)
                                      ' Each stored rate row adds its Bruto, Neto and Importe onto
                                      ' the sale's gross, subtotal and taxes.
                                      For Each i As DataRow In sq.VentasImpuestos_G(idSucursal, idTipoComprobante, letra, centroEmisor, numero).Rows
                                          Dim impuesto As New Brivitia.Entidades.VentaImpuesto With {.Alicuota = CDec(i("Alicuota")), .Bruto = CDec(i("Bruto")), .Neto = CDec(i("Neto")),
                                                                                                       .Importe = CDec(i("Importe"))}
                                          impuesto.TipoImpuesto.IdTipoImpuesto = i("IdTipoImpuesto").ToString
                                          impuesto.Total = impuesto.Neto + impuesto.Importe
                                          v.VentasImpuestos.Add(impuesto)
                                          v.ImporteBruto += impuesto.Bruto
                                          v.Subtotal += impuesto.Neto
                                          v.TotalImpuestos += impuesto.Importe
                                      Next
                                      ' The perceptions are not kept apart from the total, so none is listed.
                                      v.ImpuestosVarios = New DataTable
                                      ' The table has an Importe column but no rows, so code that
                                      ' reads or sums that column finds nothing.
                                      v.ImpuestosVarios.Columns.Add("Importe", GetType(Decimal))
                                      Return v
                                  End Function)
    End Function

    ''' <summary>
    ''' Sums the documents of a group for a branch and date range in the module's SQL layer. Unlike
    ''' the posting method, it opens da and closes it in Finally on every call, whether the query
    ''' succeeds or throws; Catch only rethrows.
    ''' </summary>
    Public Function GetTotalPorGrupoComprobante(ByVal idSucursal As Integer, ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal Grupo As String) As Decimal
        Try
            da.OpenConection()
            Return New Brivitia.CysaBex.SqlServer.Ventas(da).GetTotalPorGrupoComprobante(idSucursal, fechaDesde, fechaHasta, Grupo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

End Class
