Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Controles

Partial Public Class Publicos
    ' The rules' parameter accessors (Reglas.Publicos) are read through this class too.
    Inherits Brivitia.CysaBex.Reglas.Publicos

    ''' <summary>
    ''' Every parameter in this file is read through a new Reglas.Parametros on each access.
    ''' Nothing is cached in this class, so two reads in the same operation can see different
    ''' values.
    ''' </summary>
    Public Shared ReadOnly Property VersionDB() As String
        Get
            Return New Reglas.Parametros().GetValor("VersionDB")
        End Get
    End Property
    Public Shared ReadOnly Property PreciosConIVA() As Boolean
        Get
            ' Only SI, in any letter case, counts as True; any other text is False. ToUpper
            ' throws if GetValor returns Nothing.
            Return New Reglas.Parametros().GetValor("PrecioConIVA").ToUpper() = "SI"
        End Get
    End Property
    Public Shared ReadOnly Property ConsultarPreciosConIVA() As Boolean
        Get
            ' Has no default. Boolean.Parse accepts only True or False; other text throws
            ' FormatException, and Nothing throws ArgumentNullException.
            Return Boolean.Parse(New Reglas.Parametros().GetValor("ConsultarPreciosConIVA"))
        End Get
    End Property
    Public Shared ReadOnly Property NombreEmpresa() As String
        Get
            Return New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.NombreEmpresa)
        End Get
    End Property
    Public Shared ReadOnly Property NumeroEmpresaBanelco() As Integer
        Get
            ' Parsed with Integer.Parse; an empty or non-numeric value throws.
            Return Integer.Parse(New Reglas.Parametros().GetValor("NROEMPRESABANELCO"))
        End Get
    End Property
    ''' <summary>
    ''' Numero de Establecimiento de la empresa que entrega Visa.
    ''' </summary>
    ''' <value>Numeros</value>
    ''' <returns></returns>
    ''' <remarks>04/05/2015</remarks>
    Public Shared ReadOnly Property NumeroEstablecimientoVisa() As String
        Get
            Return New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.NROESTABLECIMIENTOVISA)
        End Get
    End Property
    ''' <summary>
    ''' Indica el NUMERO DE COMERCIO MASTER
    ''' </summary>
    ''' <value>Numero de 15 digitos maxico.</value>
    ''' <returns></returns>
    ''' <remarks>29/04/2015</remarks>
    Public Shared ReadOnly Property NumeroComercioMaster() As Int64
        Get
            ' Long holds the documented 15 digits with room to spare, up to
            ' 9223372036854775807.
            Return Long.Parse(New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.NROCOMERCIOMASTER))
        End Get
    End Property
    Public Shared ReadOnly Property NombreFantasia() As String
        Get
            Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.NombreFantasia.ToString, String.Empty)
        End Get
    End Property
    Public Shared ReadOnly Property DireccionEmpresa() As String
        Get
            Return New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.DireccionEmpresa)
        End Get
    End Property
    Public Shared ReadOnly Property DireccionWebEmpresa() As String
        Get
            Return New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.DireccionWebEmpresa)
        End Get
    End Property
    ''' <summary>
    ''' Representa la fecha de Inicio de actividades de la Empresa
    ''' </summary>
    ''' <value>Fecha con un valor predeterminado 01/01/1900</value>
    ''' <returns>Fecha de inicio de actividades</returns>
    ''' <remarks>19-04-2010</remarks>
    Public Shared ReadOnly Property FechaInicioActividades() As Date
        Get
            ' Date.Parse follows the current culture's day and month order. The default
            ' 01/01/1900 reads the same either way.
            Return Date.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.FechaInicioActividades.ToString, "01/01/1900"))
        End Get
    End Property
    ''' <summary>
    ''' Representa el número de Ingrsos Brutos de la Empresa
    ''' </summary>
    ''' <value>Texto con un valor</value>
    ''' <returns>Numero de IIBB de la empresa</returns>
    ''' <remarks>19-04-2010</remarks>
    Public Shared ReadOnly Property IngresosBrutos() As String
        Get
            Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.IngresosBrutos.ToString, String.Empty)
        End Get
    End Property
    Public Shared ReadOnly Property CategoriaFiscalEmpresa() As Int16
        Get
            ' The default category is 2, parsed as a Short within −32768 to 32767.
            Return Short.Parse(New Reglas.Parametros().GetValorPD("CategoriaFiscalEmpresa", "2"))
        End Get
    End Property
    Public Shared ReadOnly Property CategoriaFiscalEmpresaNombre() As String
        Get
            ' Reads the same parameter and default as CategoriaFiscalEmpresa and looks up its
            ' name, so the two always refer to the same category.
            Dim auxCateg = New Brivitia.Reglas.CategoriasFiscales().GetUno(Short.Parse(New Reglas.Parametros().GetValorPD("CategoriaFiscalEmpresa", "2")))
            Return auxCateg.NombreCategoriaFiscal
        End Get
    End Property
    Public Shared ReadOnly Property CuitEmpresa() As String
        Get
            ' Returned as stored, with no check-digit test. EsCuitValido can validate it.
            Return New Reglas.Parametros().GetValorPD("CUITEMPRESA", String.Empty)
        End Get
    End Property
    Public Shared ReadOnly Property LocalidadEmpresa() As Integer
        Get
            ' Comes from the central branch record, not from a parameter.
            Return New Brivitia.Reglas.Sucursales().GetSoyLaCentral(False).Localidad.IdLocalidad
        End Get
    End Property

    ''' <summary>
    ''' Get and Set are separate calls to the parameter store, and nothing holds the value
    ''' between them. Reading, adding one and writing back are independent steps.
    ''' </summary>
    Public Shared Property NroHojaLibroIvaVentas() As Integer
        Get
            Return Integer.Parse(New Reglas.Parametros().GetValor("NroHojaLibroIvaVentas"))
        End Get
        Set(ByVal value As Integer)
            ' Stored as the Integer's text, which Get parses back.
            Call New Reglas.Parametros().SetValor("NroHojaLibroIvaVentas", value.ToString())
        End Set
    End Property
    Public Shared Property NroHojaLibroIvaCompras() As Integer
        Get
            Return Integer.Parse(New Reglas.Parametros().GetValor("NroHojaLibroIvaCompras"))
        End Get
        Set(ByVal value As Integer)
            Call New Reglas.Parametros().SetValor("NroHojaLibroIvaCompras", value.ToString())
        End Set
    End Property
    Public Shared Function GetSistema() As Brivitia.Entidades.Sistema
        Return New Reglas.Parametros().GetSistema()
    End Function

    Public Shared ReadOnly Property DiasValidezPresupuesto As Integer
        Get
            Return Integer.Parse(New Reglas.Parametros().GetValor("DiasValidezPresupuesto"))
        End Get
    End Property


    Public Shared ReadOnly Property DiasAlertaVencimientoCarnetTimonel As Integer

        Get
            ' All four expiry-alert thresholds default to 60.
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.DiasAlertaVencimientoCarnetTimonel, "60"))

        End Get

    End Property


    Public Shared ReadOnly Property DiasAlertaVencimientoElementosSeguridad As Integer

        Get
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.DiasAlertaVencimientoElementosSeguridad, "60"))

        End Get

    End Property

    Public Shared ReadOnly Property DiasAlertaVencimientoPolizaTramite As Integer

        Get
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.DiasAlertaVencimientoPolizaTramite, "60"))

        End Get

    End Property

    Public Shared ReadOnly Property DiasAlertaVencimientoMatriculaTramite As Integer

        Get
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.DiasAlertaVencimientoMatriculaTramite, "60"))

        End Get

    End Property

    ''' <summary>
    ''' Id del Tipo de Comprobante para pagos con Tarjeta
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Shared ReadOnly Property IdTicketFiscal() As String
        Get
            Return New Reglas.Parametros().GetValor("IdTicketFiscal")
        End Get
    End Property
    ''' <summary>
    ''' Id del Tipo de Comprobante TICKET-FACTURA FISCAL
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>12/07/2013</remarks>
    Public Shared ReadOnly Property IdTicketFacturaFiscal() As String
        Get
            Return New Reglas.Parametros().GetValor("IdTicketFacturaFiscal")
        End Get
    End Property

    Public Shared ReadOnly Property IdNotaDebitoChequeRechazado() As String
        Get
            Return New Reglas.Parametros().GetValor("IdNDebCheqRech")
        End Get
    End Property
    Public Shared ReadOnly Property IdNotaDebitoChequeRechazado2() As String
        Get
            Return New Reglas.Parametros().GetValor("IdNDebCheqRech2")
        End Get
    End Property

    ''' <summary>
    ''' Parametro que guarda El Id de Nota de Debito A utilizar cuando se
    ''' genera una Nota de Debito que Graba Libro.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>03-01-2011</remarks>
    Public Shared ReadOnly Property IdNotaDebitoGrabaLibro() As String
        Get
            ' The defaults are voucher type ids given as text: NDEB, NDEB-COTIZACION, NCRED
            ' and DEV-COTIZACION.
            Return New Reglas.Parametros().GetValorPD("IDNDEBGL", "NDEB")
        End Get
    End Property
    ''' <summary>
    ''' Parametro que guarda El Id de Nota de Debito B utilizar cuando se
    ''' genera una Nota de Debito que NO Graba Libro.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>03-01-2011</remarks>
    Public Shared ReadOnly Property IdNotaDebitoNoGrabaLibro() As String
        Get
            Return New Reglas.Parametros().GetValorPD("IDNDEBNOGL", "NDEB-COTIZACION")
        End Get
    End Property

    ''' <summary>
    ''' Parametro que guarda El Id de Nota de Credito A utilizar cuando se
    ''' genera una Nota de Credito que Graba Libro.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>03-01-2011</remarks>
    Public Shared ReadOnly Property IdNotaCreditoGrabaLibro() As String
        Get
            Return New Reglas.Parametros().GetValorPD("IDNCREDGL", "NCRED")
        End Get
    End Property
    ''' <summary>
    ''' Parametro que guarda El Id de Nota de Credito B utilizar cuando se
    ''' genera una Nota de Credito que NO Graba Libro.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>03-01-2011</remarks>
    Public Shared ReadOnly Property IdNotaCreditoNoGrabaLibro() As String
        Get
            Return New Reglas.Parametros().GetValorPD("IDNCREDNOGL", "DEV-COTIZACION")
        End Get
    End Property

    Public Shared ReadOnly Property IDProductoDescuentoRecargo() As String
        Get
            Return New Reglas.Parametros().GetValorPD("IDProductoDescuentoRecargo", "11")
        End Get
    End Property
    Public Shared ReadOnly Property CodigoAutorizacionWS() As String
        Get
            Return New Reglas.Parametros().GetValor("CodigoAutorizaWS")
        End Get
    End Property

    Public Shared ReadOnly Property CantMaxItemsComprobFiscales() As Integer
        Get
            Return Integer.Parse(New Reglas.Parametros().GetValor("CantMaxItemsComprobFiscales"))
        End Get
    End Property
    Public Shared ReadOnly Property VisualizaComprobantesDeVenta() As Boolean
        Get
            ' The same SI test as PreciosConIVA applies to all four Visualiza properties
            ' below.
            Return New Reglas.Parametros().GetValor("VisualizaComprobantesDeVenta").ToUpper() = "SI"
        End Get
    End Property
    Public Shared ReadOnly Property VisualizaComprobantesDeCompra() As Boolean
        Get
            Return New Reglas.Parametros().GetValor("VisualizaComprobantesDeCompra").ToUpper() = "SI"
        End Get
    End Property
    Public Shared ReadOnly Property VisualizaLote() As Boolean
        Get
            Return New Reglas.Parametros().GetValor("VisualizaLote").ToUpper() = "SI"
        End Get
    End Property
    Public Shared ReadOnly Property VisualizaNrosSerie() As Boolean
        Get
            Return New Reglas.Parametros().GetValor("VISUALIZANROSERIE").ToUpper() = "SI"
        End Get
    End Property
    ''' <summary>
    ''' Parámetro que habilita el módulo en Clientes/Recibo
    ''' </summary>
    ''' <value>True or False</value>
    ''' <returns></returns>
    ''' <remarks>24/04/13</remarks>
    Public Shared ReadOnly Property VisualizaReciboDeCliente() As Boolean
        Get
            ' Stored under the key VisualizaRecibo, with default True.
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD("VisualizaRecibo", "True"))
        End Get
    End Property
    ''' <summary>
    ''' Parametro que indica si la Facturacion ofrecera la utilidad de cada producto
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property FacturacionVisualizaSemaforoUtilidad() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("FacturacionVisualizaSemaforoUtilidad"))
        End Get
    End Property
    Public Shared ReadOnly Property FacturacionContadoEsEnPesos() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("FACTURACIONCONTADOESENPESOS"))
        End Get
    End Property
    Public Shared ReadOnly Property ComprasContadoEsEnPesos() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("COMPRASCONTADOESENPESOS"))
        End Get
    End Property
    Public Shared ReadOnly Property FacturacionOfreceCalcularVuelto() As String
        Get
            ' Returned as raw text, not parsed.
            Return New Reglas.Parametros().GetValor("FACTURACIONOFRECECALCULARVUELTO")
        End Get
    End Property
    ''' <summary>
    ''' Parametro que indica cuan redondeado quedarán los precios al confeccionar una compra
    ''' </summary>
    ''' <value> 00 al 04 </value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property ComprasValorRedondeo() As Integer
        Get
            ' Parsed as an Integer with default 2.
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ComprasValorRedondeo.ToString, "2"))
        End Get
    End Property
    ''' <summary>
    ''' Cantidad de decimales en los totales de lo items de compras
    ''' </summary>
    ''' <value> 00 al 04 </value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property ComprasDecimalesEnTotales() As Integer
        Get
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ComprasDecimalesEnTotales.ToString, "2"))
        End Get
    End Property
    ''' <summary>
    ''' Cantidad de decimales en los items de Cantidades de Compras
    ''' </summary>
    ''' <value> 00 al 04 </value>
    ''' <returns>Cantidad de decimales</returns>
    Public Shared ReadOnly Property ComprasDecimalesEnItems() As Integer
        Get
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ComprasDecimalesEnItems.ToString, "2"))
        End Get
    End Property
    ''' <summary>
    ''' Parametro que indica si las demas lineas de los tickets fiscales contabilizan el recargo general
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>18-03-2010</remarks>
    Public Shared ReadOnly Property FacturacionTicketIncluyeRecargoGeneral() As Boolean
        Get
            ' Has no default, so a missing or non-Boolean value throws.
            Return Boolean.Parse(New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.FacturacionTicketIncluyeRecargoGeneral.ToString))
        End Get
    End Property
    ''' <summary>
    ''' Dice si el descuento/recargo general se tiene en cuenta en el Presupuesto
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>18-03-2010</remarks>
    Public Shared ReadOnly Property FacturacionPresupuestoIncluyeRecargoGeneral() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.FacturacionPresupuestoIncluyeRecargoGeneral.ToString))
        End Get
    End Property
    Public Shared ReadOnly Property FacturacionMantieneElCliente() As Boolean
        Get
            ' The default "False" passes Boolean.Parse like a stored value.
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.FACTURACIONMANTIENECLIENTE.ToString, "False"))
        End Get
    End Property
    Public Shared ReadOnly Property ActualizaCostoYPrecioVenta() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ActualizaCostoYPrecioVenta.ToString, "False"))
        End Get
    End Property
    Public Shared ReadOnly Property TieneModuloCuentaCorrienteClientes() As Boolean
        Get
            ' The MODULO… flags have no default. A value other than True or False throws
            ' FormatException.
            Return Boolean.Parse(New Reglas.Parametros().GetValor("MODULOCUENTACORRIENTECLIENTES"))
        End Get
    End Property
    Public Shared ReadOnly Property UtilizaCuotasVencimientoCtaCteClientes() As Boolean
        Get
            ' The key text differs from the property name, so search for
            ' UTILIZACUOTASOVENCIMIENTOCCCLIENTES when tracing the setting.
            Return Boolean.Parse(New Reglas.Parametros().GetValor("UTILIZACUOTASOVENCIMIENTOCCCLIENTES"))
        End Get
    End Property
    Public Shared ReadOnly Property TieneModuloCuentaCorrienteProveedores() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("MODULOCUENTACORRIENTEPROVEEDORES"))
        End Get
    End Property
    Public Shared ReadOnly Property UtilizaCuotasVencimientoCtaCteProveedores() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("UTILIZACUOTASOVENCIMIENTOCCPROVEEDORES"))
        End Get
    End Property
    Public Shared ReadOnly Property TieneModuloCaja() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("MODULOCAJA"))
        End Get
    End Property
    Public Shared ReadOnly Property TieneModuloBanco() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("MODULOBANCO"))
        End Get
    End Property
    Public Shared ReadOnly Property TipoDocumentoCliente() As String
        Get
            Return New Reglas.Parametros().GetValor("TipoDocumentoCliente")
        End Get
    End Property
    Public Shared ReadOnly Property TipoDocumentoProveedor() As String
        Get
            Return New Reglas.Parametros().GetValor("TipoDocumentoProveedor")
        End Get
    End Property
    Public Shared ReadOnly Property VentasConProductosEnCero() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("VentasConProductosEnCero"))
        End Get
    End Property
    Public Shared ReadOnly Property FacturacionModificaNumeroComprobante() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("FacturacionModificaNumeroComprobante"))
        End Get
    End Property
    Public Shared ReadOnly Property FacturacionModificaDescripcionProducto() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("FacturacionModificaDescripcionProducto"))
        End Get
    End Property
    Public Shared ReadOnly Property FacturacionModificaPrecioProducto() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("FacturacionModificaPrecioProducto"))
        End Get
    End Property
    Public Shared ReadOnly Property FacturacionModificaListaDePrecios() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("FacturacionModificaListaDePrecios"))
        End Get
    End Property
    ''' <summary>
    ''' Parametro que indica que la Facturacion
    ''' incluye la posibilidad de utilizar un 'Invocador'
    ''' </summary>
    ''' <value> True o False</value>
    ''' <returns>A devolver True o False</returns>
    ''' <remarks>01-02-2010</remarks>
    Public Shared ReadOnly Property FacturacionInvocarInvocador() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("FacturacionInvocarInvocador"))
        End Get
    End Property

    ''' <summary>
    ''' Indica si en la Facturacion se puede seleccionar Clientes que invocan.
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>
    ''' 06-02-2010
    ''' </remarks>
    Public Shared ReadOnly Property FacturacionInvocarDeOtroCliente() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("FacturacionInvocarDeOtroCliente"))
        End Get
    End Property
    Public Shared ReadOnly Property FacturacionSolicitaVendedor() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("FacturacionSolicitaVendedor"))
        End Get
    End Property
    Public Shared ReadOnly Property FacturacionSolicitaComprobante() As Boolean
        Get
            ' The default "false" is lower case and still parses, because Boolean.Parse
            ' ignores case.
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.FacturacionSolicitaComprobante.ToString, "false"))
        End Get
    End Property
    ''' <summary>
    ''' indica si el sistema trabaja sin productos
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property ComprasSinProductos() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ComprasSinProductos.ToString, "False"))
        End Get
    End Property
    Public Shared ReadOnly Property ComprasModificaDescripcionProducto() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("ComprasModificaDescripcionProducto"))
        End Get
    End Property
    Public Shared ReadOnly Property ActualizaPreciosDeVenta() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("ActualizaPreciosDeVenta"))
        End Get
    End Property
    Public Shared ReadOnly Property ClienteTieneTrabajo() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("ClienteTieneTrabajo"))
        End Get
    End Property
    Public Shared ReadOnly Property ClienteTieneGarante() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("ClienteTieneGarante"))
        End Get
    End Property

    Public Shared ReadOnly Property ProductoTieneModelo() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("ProductoTieneModelo"))
        End Get
    End Property
    Public Shared ReadOnly Property ProductoUtilizaCantidadesEnteras() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("ProductoUtilizaCantidadesEnteras"))
        End Get
    End Property

    Public Shared ReadOnly Property ProductoTieneSubRubro() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("ProductoTieneSubRubro"))
        End Get
    End Property
    Public Shared ReadOnly Property ProductoIVA() As Decimal
        Get
            ' Decimal.Parse uses the current culture's decimal mark and has no default.
            Return Decimal.Parse(New Reglas.Parametros().GetValor("ProductoIVA"))
        End Get
    End Property
    ''' <summary>
    ''' Indica si el sistema utiliza codigo de barras para los
    ''' productos.
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>
    ''' 05-04-2010
    ''' </remarks>
    Public Shared ReadOnly Property ProductoUtilizaCodigoDeBarras() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("ProductoUtilizaCodigoDeBarras"))
        End Get
    End Property

    ''' <summary>
    ''' Indica si ciertos paneles, grillas y consultas deben mostrar la columna del precio de costo
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>10-04-2010</remarks>
    Public Shared ReadOnly Property UtilizaPrecioDeCompra() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("UtilizaPrecioDeCompra"))
        End Get
    End Property

    ''' <summary>
    ''' Permite saber durante cuantos dias un usuario puede visualizar el libro banco de una cuenta
    ''' </summary>
    ''' <value>Numero de dias</value>
    ''' <returns>Numero de dias</returns>
    ''' <remarks>13-05-2010</remarks>
    Public Shared ReadOnly Property DiasVisualizacionLibroBanco() As Integer
        Get
            Return Integer.Parse(New Reglas.Parametros().GetValor("DiasVisualizacionLibroBanco"))
        End Get
    End Property
    ''' <summary>
    ''' indica si se utiliza el sistema de la encargado de cada tarea por usuario
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>
    ''' 13-05-2010
    ''' </remarks>
    Public Shared ReadOnly Property TareasPorUsuario() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("TareasPorUsuario"))
        End Get
    End Property
    ''' <summary>
    ''' indica si el sistema verifica que las facturas a crédito cumplan con el limite de credito
    ''' y tenga un saldo actual que no supere al mismo.
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns> True o False</returns>
    ''' <remarks>04-06-2010</remarks>
    Public Shared ReadOnly Property ControlaLimiteDeCreditoDeClientes() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("CONTROLALIMITEDECREDITODECLIENTES"))
        End Get
    End Property
    ''' <summary>
    ''' indica si en la facturacion se permite elegir un informe
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns> True o False</returns>
    ''' <remarks>25-06-2010</remarks>
    Public Shared ReadOnly Property PermitirComprobFechaNumAnterior() As Boolean
        Get
            ' The key FACTURACIONCOMPROBFECHNUMANTERIOR differs from the property name.
            Return Boolean.Parse(New Reglas.Parametros().GetValor("FACTURACIONCOMPROBFECHNUMANTERIOR"))
        End Get
    End Property
    Public Shared ReadOnly Property FacturarSinStock() As String
        Get
            ' Returned as raw text; callers compare it themselves.
            Return New Reglas.Parametros().GetValor("FACTURARSINSTOCK")
        End Get
    End Property
    ''' <summary>
    ''' Parámetro que indica si se permite guardar un 'Recibo' sin tildes de aplicar sobre los 'Comprobantes'.<br/>
    ''' 04-11-2011
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property PermiteReciboSinAplicarComprobantes() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD("PERMITERECIBOSINAPLICARCOMPROBANTES", "False"))
        End Get
    End Property

    Public Shared ReadOnly Property VentasPrecioCosto() As String
        Get
            Return New Reglas.Parametros().GetValor("VENTASPRECIOCOSTO")
        End Get
    End Property
    Public Shared ReadOnly Property VentasPrecioVenta() As String
        Get
            Return New Reglas.Parametros().GetValor("VENTASPRECIOVENTA")
        End Get
    End Property
    Public Shared ReadOnly Property TieneModuloFacturacionElectronica() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("MODULOFACTURACIONELECTRONICA"))
        End Get
    End Property
    Public Shared ReadOnly Property TieneModuloProduccion() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("MODULOPRODUCCION"))
        End Get
    End Property

    ''' <summary>
    ''' Utiliza en el desarrollo del módulo Alquiler de embarcaciones.
    ''' Activa o Desactiva el Módulo en esta sucursal
    ''' </summary>
    ''' <value>True/False</value>
    ''' <returns>True/False</returns>
    ''' <remarks>23/10/2010</remarks>
    Public Shared ReadOnly Property TieneModuloAlquiler() As Boolean
        Get
            ' TieneModuloAlquiler also decides which product columns PreparaGrillaProductos
            ' hides.
            Return Boolean.Parse(New Reglas.Parametros().GetValor("MODULOALQUILER"))
        End Get
    End Property
    ''' <summary>
    ''' Habilita o deshabilita el Módulo Expensas
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True/False si quiero o no uso el modulo Expensas</returns>
    ''' <remarks>15/07/2011</remarks>
    Public Shared ReadOnly Property TieneModuloExpensas() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ModuloExpensas.ToString, "False"))
        End Get
    End Property
    ''' <summary>
    ''' Indica si se utiliza o no el Módulo Contabilidad.
    ''' </summary>
    ''' <value>True o Flase</value>
    ''' <returns>True o Flase</returns>
    ''' <remarks>02/11/2012</remarks>
    Public Shared ReadOnly Property TieneModuloContabilidad() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.MODULOCONTABILIDAD.ToString))
        End Get
    End Property
    ''' <summary>
    ''' Indica si se utiliza o no el Módulo de Fichas.
    ''' </summary>
    ''' <value>True o Flase</value>
    ''' <returns>True o Flase</returns>
    ''' <remarks>17/04/2013</remarks>
    Public Shared ReadOnly Property TieneModuloFichas() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.MODULOFICHAS.ToString))
        End Get
    End Property
    ''' <summary>
    ''' a traves de este parametro consulto si en facturacion
    ''' puedo hacer transaccionces sin consultar al pc de caja
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns></returns>
    Public Shared ReadOnly Property FacturacionIgnorarPCdeCaja() As Boolean
        Get
            ' The four …IgnorarPCdeCaja flags all default to False.
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.FacturacionIgnorarPCdeCaja.ToString, "False"))
        End Get
    End Property
    ''' <summary>
    ''' a traves de este parametro consulto si en facturacion
    ''' puedo hacer recibos sin consultar al pc de caja
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns></returns>
    Public Shared ReadOnly Property ReciboIgnorarPCdeCaja() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ReciboIgnorarPCdeCaja.ToString, "False"))
        End Get
    End Property
    ''' <summary>
    ''' a traves de este parametro consulto si en facturacion
    ''' puedo hacer compras sin consultar al pc de caja
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns></returns>
    Public Shared ReadOnly Property ComprasIgnorarPCdeCaja() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ComprasIgnorarPCdeCaja.ToString, "False"))
        End Get
    End Property
    ''' <summary>
    ''' a traves de este parametro consulto si en facturacion
    ''' puedo hacer pagos sin consultar al pc de caja
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns></returns>
    Public Shared ReadOnly Property PagoIgnorarPCdeCaja() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.PagoIgnorarPCdeCaja.ToString, "False"))
        End Get
    End Property
    Public Shared ReadOnly Property CalculoComisionVendedor() As String
        Get
            Return New Reglas.Parametros().GetValor("CALCULOCOMISIONVENDEDOR")
        End Get
    End Property

    Public Shared ReadOnly Property ReciboSolicitaFecha() As Boolean
        Get
            ' Defaults to False, while PagoSolicitaFecha below has no default and throws when
            ' its value is missing.
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD("RECIBOSOLICITAFECHA", "False"))
        End Get
    End Property

    ''' <summary>
    ''' Indica si en los recibo se debe utilizar un importe de descuento o recargo al guardar el recibo
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>20-05-2010</remarks>
    Public Shared ReadOnly Property ReciboUtilizaDescuentoRecargo() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ReciboUtilizaDescuentoRecargo.ToString, "False"))
        End Get
    End Property
    Public Shared ReadOnly Property PagoSolicitaFecha() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("PAGOSOLICITAFECHA"))
        End Get
    End Property
    ''' <summary>
    '''indica si las listas de precios cada una de las listas de precio debe tener
    ''' aplicada una lista de precios para cada categoria fiscal. ej Inscripto, responsable monotrubutista...
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>15-06-2010</remarks>
    Public Shared ReadOnly Property PreciosUnificar() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.PreciosUnificar.ToString, "False"))
        End Get
    End Property
#Region "Sueldos"
    ''' <value>Numero de Domicilio de la Empres</value>
    ''' <returns>numero</returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property SueldosDomicilioEmpresa() As String
        Get
            ' Reads the same DireccionEmpresa parameter as DireccionEmpresa, so the two always
            ' match.
            Return New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.DireccionEmpresa)
        End Get
    End Property
    ''' <value>Lugar donde se realizan los pagos</value>
    ''' <returns>Nombre</returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property SueldosLugarDePago() As String
        Get
            Return New Reglas.Parametros().GetValor("SUELDOS_LUGAR_DE_PAGO")
        End Get
    End Property
    ''' <value>Feha de Pago</value>
    ''' <returns>numero</returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property SueldosFechaDePago() As String
        Get
            ' The payment date is kept as text, not parsed as a Date.
            Return New Reglas.Parametros().GetValor("SUELDOS_FECHA_DE_PAGO")
        End Get
    End Property
    ''' <value>Nombre del banco</value>
    ''' <returns>numero</returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property SueldosBancodeDeposito() As String
        Get
            Return New Reglas.Parametros().GetValor("SUELDOS_BANCO_DEPOSITO")
        End Get
    End Property
    ''' <value>Fecha de creacion de los recibos</value>
    ''' <returns>numero</returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property SueldosRecibosImpresos() As String
        Get
            Return New Reglas.Parametros().GetValor("SUELDOS_RECIBOS_IMPRESOS")
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Indica si se generen Preciohistorial al ejecutar la importacion de archivo<br/>
    '''  de Productos
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>30-09-2010</remarks>
    Public Shared ReadOnly Property ImportarProductosGeneraHistorialPrecios() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ImportarProductosGeneraHistorialPrecios.ToString, "False"))
        End Get
    End Property
    Public Shared ReadOnly Property MercaderiaDespachada() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor("TILDEMERCDESPACHADA"))
        End Get
    End Property
    Public Shared ReadOnly Property DescuentoMaximo() As Decimal
        Get
            ' Parsed as a Decimal in the current culture, with default 0.
            Return Decimal.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.DescuentoMaximo.ToString, "0"))
        End Get
    End Property
    ''' <summary>
    ''' Establece si se puede o no visualizar los pedidos
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>18/02/2011</remarks>
    Public Shared ReadOnly Property PedidosVisualiza() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.PedidosVisualiza.ToString, "True"))
        End Get
    End Property
    ''' <summary>
    ''' Parámetro que indica que se utilizará Retención de Ganancias (true) o No se va a utilizar (false)
    ''' </summary>
    ''' <value>NO - SI - xNO</value>
    ''' <returns>True or False</returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property RetieneGanancias() As Boolean
        Get
            ' Only True or False parse here; any other stored text throws FormatException.
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.RetieneGanancias.ToString(), "False"))
        End Get
    End Property
    ''' <summary>
    ''' Parámetro que indica que se utilizará Retención de Ingresos Brutos (true) o No se va a utilizar (false)
    ''' </summary>
    ''' <value>No - Si -</value>
    ''' <returns>True or False</returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property RetieneIIBB() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.RetieneIIBB.ToString(), "False"))
        End Get
    End Property
    ''' <summary>
    ''' Parametro que indica si el recibo aplica el saldo a favor del cliente en pesos
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>03-08-2011</remarks>
    Public Shared ReadOnly Property ReciboAplicaSaldoEnPesos() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ReciboAplicaSaldoEnPesos.ToString, "False"))
        End Get
    End Property

    Public Shared ReadOnly Property TamañoMaximoImagenes() As Integer
        Get
            ' Has no default; an empty or non-numeric value throws.
            Return Integer.Parse(New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.TamañoMaximoImagenes.ToString()))
        End Get
    End Property

    Public Shared ReadOnly Property CtaCteClientesSeparar() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CtaCteClientesSeparar.ToString(), "True"))
        End Get
    End Property

    Public Shared ReadOnly Property FacturacionModificaDescriProdCantidad() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD("FACTURACIONMODIFICADESCRIPRODCANTIDAD", "False"))
        End Get
    End Property

    ''' <summary>
    ''' indica si en todo el sistema se va a utilizar
    ''' el modo de prueba de factura elect (true) o modo real (false)
    ''' </summary>
    ''' <value>Los datos en los parametros deben sr NO - SI - xNO</value>
    ''' <returns>True o False</returns>
    ''' <remarks>06-07-2011</remarks>
    Public Shared ReadOnly Property FactElectEsSincronica() As Boolean
        Get
            ' Only TRUE, in any letter case, counts as True. Any other text gives False rather
            ' than an exception.
            Return New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.FACTELECTSINCRONICA).ToUpper() = "TRUE"
        End Get
    End Property

    Public Shared ReadOnly Property UtilizaBonosFiscalesElectronicos() As Boolean
        Get
            ' Same TRUE text test as FactElectEsSincronica.
            Return New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.UTILIZABONOSFISCALESELECTRONICOS).ToUpper() = "TRUE"
        End Get
    End Property



    ''' <summary>
    ''' Indica si la Cantidad en los productos calcular bultos <br/>
    ''' esta correctamente imantado hacia arriba.
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>
    '''  15-09-2011
    '''  - 19-02-2015
    '''  - 16-04-2015: "Obsoleto". El 19-02-2015 cambio el comportamiento de la presentación en el
    '''  DetalleConcepto cuando es un Articulo pasa a redondear hacia arriba. Este parámetro se Elimino y no
    '''  se utiliza.
    ''' </remarks>
    Public Shared ReadOnly Property ProductoEmbalajeHaciaArriba() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.PRODUCTOUTILIZAEMBALAJEARRIBA.ToString, "False"))
        End Get
    End Property
    ''' <summary>
    ''' Indica si en el DR-Lista_Precio se calcula los bultos.
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>17/04/2013</remarks>
    Public Shared ReadOnly Property FacturacionRemitoTranspCalculaBultos() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.FacturacionRemitoTranspCalculaBultos.ToString, "True"))
        End Get
    End Property
    ''' <summary>
    ''' En la Facturacion el RemitoTransportista puede modificar la Descripcion de los
    ''' productos o si solo solicitara que ingrese el OtrosKilos e Importe.
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>11/02/2013</remarks>
    Public Shared ReadOnly Property FacturacionModificaDescripSolicitaKilos() As Boolean
        Get
            ' Read by key text rather than the Parametros enum, with default True.
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD("FACTURACIONMODIFICADESCRIPSOLICITAKILOS", "True"))
        End Get
    End Property
    ''' <summary>
    ''' En la Facturacion el RemitoTransportista puede invoca el uso de Lote o no.
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>21/08/2013</remarks>
    Public Shared ReadOnly Property FacturacionRemitoTranspUtilizaLote() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.FacturacionRemitoTranspUtilizaLote.ToString, "True"))
        End Get
    End Property
    ''' <summary>
    ''' Indica si el sistema permite modificar las descripciones y recargos<br/>
    ''' que tiene cada uno de lo productos en el comprobante actual.
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>
    ''' 01-04-2011
    ''' </remarks>
    Public Shared ReadOnly Property FacturacionModificaDescRecProducto() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD("FacturacionModificaDescRecProducto", "True"))
        End Get
    End Property
    ''' <summary>
    ''' Indica si en el comprobante actual se permite grabar con cantidades negativas
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns>True o False</returns>
    ''' <remarks>
    ''' 10-08-2011
    '''  - 16-10-2014
    ''' </remarks>
    Public Shared ReadOnly Property FacturacionPermiteCantidadNegativa() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.FacturacionPermiteCantidadNegativa.ToString, "False"))
        End Get
    End Property

    Sub PreparaGrillaConceptos(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Conceptos"
            .ColumnasOcultas = {"IdRubroConcepto"}
            .ColumnasTitulos = {"Concepto", "Descripción", "", "Rubro"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {70, 250, 0, 300}
        End With
    End Sub

    ''' <summary>
    ''' Permite obtener los valores de los parametros para la generación de Cargos.
    ''' </summary>
    Public Class CargosConceptos
        ' The rules' charge-concept accessors and enums are read through this class too.
        Inherits Brivitia.CysaBex.Reglas.Publicos.CargosConceptos


        ''' <summary>
        ''' Every value in this class is returned as text and not parsed, so a stored value is
        ''' passed on unchecked. The defaults are given as text too.
        ''' </summary>
        Public Shared ReadOnly Property ExpensasImporteExpensas() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEEXPENSAS.ToString, "21")
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasImporteExpensasAdicionalEslora() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEEXPENSASADICIONALESLORA.ToString, "22")
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasImporteExpensasAdicionalAlturaTotal() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEEXPENSASADICIONALALTURATOTAL.ToString, "23")
            End Get
        End Property
        '' Obsoleto 08/02/2017
        Public Shared ReadOnly Property ExpensasImporteGastosAdministrativos() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEGASTOSADMINISTRATIVOS.ToString, "51")
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasImporteServicios() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTESERVICIOS.ToString, "41")
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresTipoComprobantes() As String
            Get
                ' The defaults ePRE-FACT, ePRE-FACT-INV, LIQUIDO and FACT-CYO are voucher type
                ' ids for each kind of charge.
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSALQUILERESTIPOCOMPROBANTE.ToString, "ePRE-FACT")
            End Get
        End Property
        Public Shared ReadOnly Property InversionistasTipoComprobantes() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSINVERSIONISTASTIPOCOMPROBANTE.ToString, "ePRE-FACT-INV")
            End Get
        End Property
        Public Shared ReadOnly Property LiquidoTipoComprobantes() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSLIQUIDOTIPOCOMPROBANTE.ToString, "LIQUIDO")
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasTipoComprobantes() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSEXPENSASTIPOCOMPROBANTE.ToString, "FACT-CYO")
            End Get
        End Property

        Public Shared ReadOnly Property ExpensasFechaFactura() As String
            Get
                ' The default is UltimoDiaPeriodoActual, while rentals default to
                ' PrimerDiaPeriodoSiguiente.
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSEXPENSASFECHAFACTURA.ToString, "UltimoDiaPeriodoActual")
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasPeriodoFactura() As String
            Get
                ' The defaults are member names of
                ' Reglas.Publicos.CargosConceptos.PeriodoFacturacionEnum: PeriodoActual here,
                ' PeriodoSiguiente for rentals.
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSEXPENSASPERIODOFACTURA.ToString, Reglas.Publicos.CargosConceptos.PeriodoFacturacionEnum.PeriodoActual.ToString)
            End Get
        End Property

        Public Shared ReadOnly Property AlquileresImporteAlquiler() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTEALQUILER.ToString, "31")
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresImporteExpensasAdicionalEslora() As String
            Get
                ' All three rental amount settings share the default 31.
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTEEXPENSASADICIONALESLORA.ToString, "31")
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresImporteExpensasAdicionalAlturaTotal() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTEEXPENSASADICIONALALTURATOTAL.ToString, "31")
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresFechaFactura() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSALQUILERESFECHAFACTURA.ToString, "PrimerDiaPeriodoSiguiente")
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresPeriodoFactura() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSALQUILERESPERIODOFACTURA.ToString, Reglas.Publicos.CargosConceptos.PeriodoFacturacionEnum.PeriodoSiguiente.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property LiquidoImporte() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTELIQUIDO.ToString, "61")
            End Get
        End Property
        Public Shared ReadOnly Property LiquidoFechaFactura() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSLIQUIDOFECHAFACTURA.ToString, Reglas.Publicos.CargosConceptos.FechaFacturacionEnum.UltimoDiaPeriodoActual.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property LiquidoPeriodoFactura() As String
            Get
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSLIQUIDOPERIODOFACTURA.ToString, Reglas.Publicos.CargosConceptos.PeriodoFacturacionEnum.PeriodoActual.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property GeneraItemGastosAdministrativosCero() As Boolean
            Get
                ' Compared as text with "True", so an unrecognised value gives False. The
                ' default is True.
                Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSGENERAITEMGASTOSADMINISTRATIVOSCERO.ToString, Boolean.TrueString) = Boolean.TrueString
            End Get
        End Property
    End Class

End Class
