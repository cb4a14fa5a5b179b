Partial Class BasePrincipal2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ButtonToolSalir As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSalir")
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Logistica")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupOrganizacion")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preventa")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OrganizarEntregas")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RegistracionPagos")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FacturacionPedido")
        Dim RibbonGroup2 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupPDAs")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Interfase")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ordenar artículos para PDA")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CargarOfertas")
        Dim RibbonGroup3 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupRutas")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RutasClientes")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RutasABM")
        Dim RibbonGroup4 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupInfLogistica")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfCanalesYRubros")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfCajonesHectolitros")
        Dim RibbonTab2 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Ventas")
        Dim RibbonGroup5 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupFacturacion")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Facturacion")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultaNumeracionVentas")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AnularComprobantesSinEmitir")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AnularComprobantes")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EliminarComprobantes")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EliminarVentas")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LibrodeIvaVentas")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FacturacionRapida")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClientesSubRubrosDescuentos")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ModificarComprobantes")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarFacturables")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preventa")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OrganizarEntregas")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImpresionMasiva")
        Dim RibbonGroup6 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupEstadisticas")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfUtilidadesPorCliente")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarVentas")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfTotalesDeVentasPorDia")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenPorComprobanteVentas")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClientesSubRubrosDescuentos")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CobranzasaRealizar")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EstadVentasProductoComparativo")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteClientes")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProductosSucursalesABM")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfUtilidadesPorComprobantes")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfUtilidadesPorComprobantesDetallado")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfUtilidadesPorMarca")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfVentasPorProductoCliente")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfVentasPorSubRubroProducto")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfVentasSumaPorProductos")
        Dim RibbonGroup7 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupPrecios")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ActualizarPrecios")
        Dim RibbonTab3 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Compras")
        Dim RibbonGroup8 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupCompras")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovimientosDeCompras")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCompras")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LibrodeIvaCompras")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenPorComprobanteCompras")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ModificarCompras")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProveedoresConsultas")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RubrosComprasABM")
        Dim RibbonTab4 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Stock")
        Dim RibbonGroup9 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovimientoStock")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CapitalInvertido")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BlanquearStock")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DetalleMovimientosDeProductos")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ListadoDeStock")
        Dim RibbonTab5 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Caja")
        Dim RibbonGroup10 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupCaja")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoviCaja")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenDeCaja")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MayorDeCuentaDeCaja")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarPlanillas")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarVentasPorPlanilla")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenAnualDeCaja")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CuentasDeCajas")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ChequesPropios")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ChequesPropiosInf")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ChequesDeTercerosABM")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InformeChequesDeTerceros")
        Dim RibbonTab6 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Bancos")
        Dim RibbonGroup11 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LibroBancos")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarSaldosDeLibrosBancos")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DepositosBancarios")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarDepositos")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovimientosPosdatados")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IntercambioDeMovimientos")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenAnual")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenAnualPorMoneda")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BancosABM")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CuentasBancosABM")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CuentasBancariasABM")
        Dim RibbonTab7 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("CuentasCorrientes")
        Dim RibbonGroup12 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupCtaCteClientes")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RecibosNuevos")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AnularRecibos")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EliminarRecibos")
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarRecibosAClientes")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CobranzasaRealizar")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaldosCtaCteClientes")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteClientes")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteDetalleClientes")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RegistrarMovCtaCteCli")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteClientesDH")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteDetClientesDH")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kardex")
        Dim RibbonTab8 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("CuentasCorrientesProveedores")
        Dim RibbonGroup13 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PagoAProveedores")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AnularPagosAProveedores")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarPagosAProveedores")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KardexProveedores")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaldosCtaCteProveedores")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteProveedores")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteDetalleProv")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RegistrarMovCtaCteProv")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteProveedoresDH")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteDetProveedorDH")
        Dim RibbonTab9 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Administracion")
        Dim RibbonGroup14 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupArchivos")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TiposDocumentoABM")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CategoriasABM")
        Dim RibbonGroup15 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupUbicaciones")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CallesABM")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LocalidadesABM")
        Dim RibbonGroup16 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupVarios")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClientesABM")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProveedoresABM")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EmpleadosABM")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TransportistasABM")
        Dim RibbonGroup17 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupProductos")
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProductosABM")
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProductosSucursalesABM")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MarcasABM")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RubrosABM")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubRubrosABM")
        Dim ButtonTool111 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FamiliasABM")
        Dim ButtonTool112 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ModelosABM")
        Dim ButtonTool113 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProductosBajaMasiva")
        Dim RibbonTab10 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Estadisticas")
        Dim RibbonGroup18 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupInformes")
        Dim ButtonTool114 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Consolidado")
        Dim ButtonTool115 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EstadisticaDeVentasClientes")
        Dim ButtonTool116 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EstadisticaDeVentasProductos")
        Dim RibbonTab11 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Configuracion")
        Dim RibbonGroup19 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupConfiguraciones")
        Dim ButtonTool117 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SucursalesABM")
        Dim ButtonTool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ParametrosDelUsuario")
        Dim ButtonTool119 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImpresorasABM")
        Dim ButtonTool120 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImpresorasAComprobantes")
        Dim ButtonTool121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Parametros")
        Dim RibbonGroup20 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupSeguridad")
        Dim ButtonTool122 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SegUsuarios")
        Dim ButtonTool123 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SegUsuRol")
        Dim ButtonTool124 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SegFunciones")
        Dim ButtonTool125 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SegFunRol")
        Dim ButtonTool126 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SegRoles")
        Dim ButtonTool127 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultaRolesDeUsuarios")
        Dim RibbonGroup21 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("groupGenerales")
        Dim ButtonTool128 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Backups")
        Dim ButtonTool129 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Restores")
        Dim ButtonTool130 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClientesABM")
        Dim ButtonTool131 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Facturacion")
        Dim ButtonTool132 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSalir")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool133 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("btnSalir")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BasePrincipal2))
        Dim ButtonTool134 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Agregar")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool135 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RutasClientes")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool136 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preventa")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool137 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OrganizarEntregas")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool138 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Interfase")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool139 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ordenar artículos para PDA")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool140 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CargarOfertas")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool141 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AnularComprobantes")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool142 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TiposDocumentoABM")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool143 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CallesABM")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool144 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LocalidadesABM")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool145 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfUtilidadesPorCliente")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool146 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClientesABM")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool147 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Facturacion")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool148 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CuentasBancariasABM")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool149 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BancosABM")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool150 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CuentasBancosABM")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool151 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovimientosPosdatados")
        Dim ButtonTool152 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LibroBancos")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool153 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IntercambioDeMovimientos")
        Dim ButtonTool154 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenDeCaja")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool155 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoviCaja")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool156 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MayorDeCuentaDeCaja")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool157 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ChequesDeTercerosABM")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool158 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ChequesPropios")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool159 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ChequesPropiosInf")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool160 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LibrodeIvaCompras")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool161 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenPorComprobanteCompras")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool162 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RubrosComprasABM")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool163 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProveedoresABM")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool164 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProveedoresConsultas")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool165 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SegUsuarios")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool166 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SegUsuRol")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool167 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SegFunciones")
        Dim ButtonTool168 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SegFunRol")
        Dim ButtonTool169 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SegRoles")
        Dim ButtonTool170 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultaRolesDeUsuarios")
        Dim ButtonTool171 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Backups")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool172 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ActualizarPrecios")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool173 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarVentas")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool174 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SucursalesABM")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool175 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Parametros")
        Dim ButtonTool176 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AnularComprobantesSinEmitir")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool177 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultaNumeracionVentas")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool178 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EliminarComprobantes")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool179 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EliminarVentas")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool180 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FacturacionRapida")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool181 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LibrodeIvaVentas")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool182 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovimientoStock")
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool183 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCompras")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool184 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DepositosBancarios")
        Dim ButtonTool185 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RegistracionPagos")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool186 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImpresorasABM")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool187 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ParametrosDelUsuario")
        Dim ButtonTool188 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImpresorasAComprobantes")
        Dim ButtonTool189 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CategoriasABM")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool190 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EmpleadosABM")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool191 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MarcasABM")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool192 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProductosABM")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool193 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProductosSucursalesABM")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool194 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RubrosABM")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool195 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubRubrosABM")
        Dim ButtonTool196 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RutasABM")
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool197 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClientesSubRubrosDescuentos")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool198 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FamiliasABM")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool199 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ModelosABM")
        Dim ButtonTool200 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProductosBajaMasiva")
        Dim ButtonTool201 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TransportistasABM")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool202 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AnularRecibos")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool203 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CobranzasaRealizar")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool204 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteClientes")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool205 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteClientesDH")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool206 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteDetalleClientes")
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool207 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteDetClientesDH")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool208 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarRecibosAClientes")
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool209 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AnularPagosAProveedores")
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool210 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteDetalleProv")
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool211 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BlanquearStock")
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool212 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CapitalInvertido")
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool213 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DetalleMovimientosDeProductos")
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool214 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ListadoDeStock")
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool215 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Consolidado")
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool216 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EstadisticaDeVentasClientes")
        Dim ButtonTool217 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EstadisticaDeVentasProductos")
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool218 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarPlanillas")
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool219 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CuentasDeCajas")
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool220 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarVentasPorPlanilla")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool221 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenAnualDeCaja")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool222 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenAnual")
        Dim ButtonTool223 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenAnualPorMoneda")
        Dim ButtonTool224 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IntercambioMovimientos")
        Dim ButtonTool225 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarSaldosDeLibrosBancos")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool226 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarDepositos")
        Dim ButtonTool227 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InformeChequesDeTerceros")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool228 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ModificarCompras")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool229 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RecibosNuevos")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool230 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PagoAProveedores")
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool231 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteProveedores")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool232 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EliminarRecibos")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool233 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaldosCtaCteClientes")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool234 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RegistrarMovCtaCteCli")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool235 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kardex")
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool236 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaldosCtaCteProveedores")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool237 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RegistrarMovCtaCteProv")
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool238 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteProveedoresDH")
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool239 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarCtaCteDetProveedorDH")
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool240 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KardexProveedores")
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool241 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarPagosAProveedores")
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool242 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FacturacionPedido")
        Dim ButtonTool243 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfTotalesDeVentasPorDia")
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool244 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResumenPorComprobanteVentas")
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool245 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ModificarComprobantes")
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool246 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovimientosDeCompras")
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool247 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfCanalesYRubros")
        Dim ButtonTool248 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfCajonesHectolitros")
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool249 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Restores")
        Dim ButtonTool250 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ConsultarFacturables")
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool251 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EstadVentasProductoComparativo")
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool252 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfUtilidadesPorComprobantes")
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool253 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfUtilidadesPorComprobantesDetallado")
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool254 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfUtilidadesPorMarca")
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool255 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfVentasPorProductoCliente")
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool256 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfVentasPorSubRubroProducto")
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool257 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfVentasSumaPorProductos")
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool258 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImpresionMasiva")
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.stsPrincipal = New System.Windows.Forms.StatusStrip
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssUsuario = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssEmpresa = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssSucursal = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssVersion = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspProgreso = New System.Windows.Forms.ToolStripProgressBar
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.utmMenu = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea9 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea10 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea11 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea5 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea6 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea7 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsDockArea8 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.stsPrincipal.SuspendLayout()
        CType(Me.utmMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stsPrincipal
        '
        Me.stsPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tssUsuario, Me.tssEmpresa, Me.tssSucursal, Me.tssVersion, Me.tspProgreso})
        Me.stsPrincipal.Location = New System.Drawing.Point(0, 462)
        Me.stsPrincipal.Name = "stsPrincipal"
        Me.stsPrincipal.Size = New System.Drawing.Size(1055, 22)
        Me.stsPrincipal.TabIndex = 6
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(976, 17)
        Me.tssInfo.Spring = True
        '
        'tssUsuario
        '
        Me.tssUsuario.Image = My.Resources.Resources.user1
        Me.tssUsuario.Name = "tssUsuario"
        Me.tssUsuario.Size = New System.Drawing.Size(16, 17)
        '
        'tssEmpresa
        '
        Me.tssEmpresa.Image = My.Resources.Resources.houses
        Me.tssEmpresa.Name = "tssEmpresa"
        Me.tssEmpresa.Size = New System.Drawing.Size(16, 17)
        '
        'tssSucursal
        '
        Me.tssSucursal.Image = My.Resources.Resources.earth_location
        Me.tssSucursal.Name = "tssSucursal"
        Me.tssSucursal.Size = New System.Drawing.Size(16, 17)
        '
        'tssVersion
        '
        Me.tssVersion.Image = My.Resources.Resources.application
        Me.tssVersion.Name = "tssVersion"
        Me.tssVersion.Size = New System.Drawing.Size(16, 17)
        '
        'tspProgreso
        '
        Me.tspProgreso.Name = "tspProgreso"
        Me.tspProgreso.Size = New System.Drawing.Size(100, 16)
        Me.tspProgreso.Visible = False
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 462)
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1055, 0)
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.utmMenu
        '
        'utmMenu
        '
        Me.utmMenu.DesignerFlags = 1
        Me.utmMenu.DockWithinContainer = Me
        Me.utmMenu.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.utmMenu.MenuAnimationStyle = CType(2, Infragistics.Win.UltraWinToolbars.MenuAnimationStyle)
        Me.utmMenu.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonToolSalir})
        Me.utmMenu.Ribbon.ApplicationMenuButtonImage = My.Resources.Resources.brasavel
        Me.utmMenu.Ribbon.Caption = "BrasaVel"
        Me.utmMenu.Ribbon.CaptionInactive = "BrasaVel"
        RibbonTab1.Caption = "Logística"
        RibbonGroup1.Caption = "Organización"
        ButtonTool1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        ButtonTool2.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        ButtonTool3.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        RibbonGroup2.Caption = "PDAs"
        ButtonTool5.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        RibbonGroup2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7})
        RibbonGroup3.Caption = "Rutas"
        ButtonTool8.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        RibbonGroup3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9})
        RibbonGroup4.Caption = "Informes"
        RibbonGroup4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1, RibbonGroup2, RibbonGroup3, RibbonGroup4})
        RibbonTab2.Caption = "Ventas"
        RibbonGroup5.Caption = "Facturación"
        ButtonTool12.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        ButtonTool13.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Medium
        ButtonTool14.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Medium
        ButtonTool15.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Medium
        ButtonTool16.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Medium
        ButtonTool17.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Medium
        ButtonTool19.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        ButtonTool19.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Small
        ButtonTool21.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Medium
        ButtonTool22.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Medium
        RibbonGroup5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25})
        RibbonGroup6.Caption = "Estadisticas"
        ButtonTool26.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        ButtonTool27.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        RibbonGroup6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40})
        RibbonGroup7.Caption = "Precios"
        ButtonTool41.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        RibbonGroup7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool41})
        RibbonTab2.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup5, RibbonGroup6, RibbonGroup7})
        RibbonTab3.Caption = "Compras"
        RibbonGroup8.Caption = "Compras"
        ButtonTool42.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        ButtonTool43.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        ButtonTool43.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        RibbonGroup8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48})
        RibbonTab3.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup8})
        RibbonTab4.Caption = "Stock"
        RibbonGroup9.Caption = "ribbonGroup1"
        ButtonTool49.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        ButtonTool50.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        ButtonTool51.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool52, ButtonTool53})
        RibbonTab4.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup9})
        RibbonTab5.Caption = "Caja"
        RibbonGroup10.Caption = "Caja"
        ButtonTool54.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool61.InstanceProps.IsFirstInGroup = True
        ButtonTool61.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool54, ButtonTool55, ButtonTool56, ButtonTool57, ButtonTool58, ButtonTool59, ButtonTool60, ButtonTool61, ButtonTool62, ButtonTool63, ButtonTool64})
        RibbonTab5.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup10})
        RibbonTab6.Caption = "Bancos"
        RibbonGroup11.Caption = "ribbonGroup1"
        ButtonTool65.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool66.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool67.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Medium
        ButtonTool73.InstanceProps.IsFirstInGroup = True
        RibbonGroup11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool65, ButtonTool66, ButtonTool67, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75})
        RibbonTab6.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup11})
        RibbonTab7.Caption = "Cuentas Corrientes Clientes"
        RibbonGroup12.Caption = "Clientes"
        ButtonTool76.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool77.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool81.InstanceProps.IsFirstInGroup = True
        ButtonTool81.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool76, ButtonTool77, ButtonTool78, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, ButtonTool85, ButtonTool86, ButtonTool87})
        RibbonTab7.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup12})
        RibbonTab8.Caption = "Cuentas Corrientes Proveedores"
        RibbonGroup13.Caption = "Proveedores"
        ButtonTool88.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool89.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool92.InstanceProps.IsFirstInGroup = True
        ButtonTool92.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool94.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Medium
        RibbonGroup13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97})
        RibbonTab8.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup13})
        RibbonTab9.Caption = "Administración"
        RibbonGroup14.Caption = "Configuraciones"
        ButtonTool98.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool98, ButtonTool99})
        RibbonGroup15.Caption = "Ubicaciones"
        ButtonTool100.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        ButtonTool101.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.[Large]
        RibbonGroup15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool100, ButtonTool101})
        RibbonGroup16.Caption = "Varios"
        ButtonTool102.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool103.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool104.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Medium
        ButtonTool104.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Medium
        RibbonGroup16.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool102, ButtonTool103, ButtonTool104, ButtonTool105})
        RibbonGroup17.Caption = "Productos"
        ButtonTool106.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool106, ButtonTool107, ButtonTool108, ButtonTool109, ButtonTool110, ButtonTool111, ButtonTool112, ButtonTool113})
        RibbonTab9.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup14, RibbonGroup15, RibbonGroup16, RibbonGroup17})
        RibbonTab10.Caption = "Estadisticas"
        RibbonGroup18.Caption = "Informes"
        ButtonTool114.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup18.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool114, ButtonTool115, ButtonTool116})
        RibbonTab10.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup18})
        RibbonTab11.Caption = "Configuración"
        RibbonGroup19.Caption = "Configuraciones"
        ButtonTool119.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup19.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool117, ButtonTool118, ButtonTool119, ButtonTool120, ButtonTool121})
        RibbonGroup20.Caption = "Seguridad"
        ButtonTool122.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool123.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup20.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool122, ButtonTool123, ButtonTool124, ButtonTool125, ButtonTool126, ButtonTool127})
        RibbonGroup21.Caption = "Generales"
        ButtonTool128.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup21.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool128, ButtonTool129})
        RibbonTab11.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup19, RibbonGroup20, RibbonGroup21})
        Me.utmMenu.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1, RibbonTab2, RibbonTab3, RibbonTab4, RibbonTab5, RibbonTab6, RibbonTab7, RibbonTab8, RibbonTab9, RibbonTab10, RibbonTab11})
        Me.utmMenu.Ribbon.QuickAccessToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool130, ButtonTool131, ButtonTool132})
        Me.utmMenu.Ribbon.Visible = True
        Me.utmMenu.ShowFullMenusDelay = 500
        Me.utmMenu.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        Appearance1.Image = CType(resources.GetObject("Appearance56.Image"), Object)
        ButtonTool133.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool133.SharedPropsInternal.Caption = "Salir de la Aplicación"
        ButtonTool133.SharedPropsInternal.CustomizerCaption = "Salir de la Aplicación"
        ButtonTool133.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance2.Image = CType(resources.GetObject("Appearance87.Image"), Object)
        ButtonTool134.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool134.SharedPropsInternal.Caption = "Agregar"
        Appearance3.Image = CType(resources.GetObject("Appearance141.Image"), Object)
        ButtonTool135.SharedPropsInternal.AppearancesLarge.Appearance = Appearance3
        ButtonTool135.SharedPropsInternal.Caption = "Asignar Clientes a Rutas"
        Appearance4.Image = CType(resources.GetObject("Appearance89.Image"), Object)
        Appearance5.Image = CType(resources.GetObject("Appearance90.Image"), Object)
        ButtonTool136.SharedPropsInternal.AppearancesLarge.Appearance = Appearance4
        ButtonTool136.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool136.SharedPropsInternal.Caption = "Preventa"
        Appearance6.Image = CType(resources.GetObject("Appearance91.Image"), Object)
        Appearance7.Image = CType(resources.GetObject("Appearance92.Image"), Object)
        ButtonTool137.SharedPropsInternal.AppearancesLarge.Appearance = Appearance6
        ButtonTool137.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool137.SharedPropsInternal.Caption = "Organizar Entregas"
        Appearance8.Image = CType(resources.GetObject("Appearance93.Image"), Object)
        Appearance9.Image = CType(resources.GetObject("Appearance94.Image"), Object)
        ButtonTool138.SharedPropsInternal.AppearancesLarge.Appearance = Appearance8
        ButtonTool138.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool138.SharedPropsInternal.Caption = "Exportar/Importar archivos para PDA"
        Appearance10.Image = CType(resources.GetObject("Appearance95.Image"), Object)
        ButtonTool139.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool139.SharedPropsInternal.Caption = "Ordenar artículos para PDA"
        Appearance11.Image = CType(resources.GetObject("Appearance96.Image"), Object)
        ButtonTool140.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool140.SharedPropsInternal.Caption = "Cargar ofertas"
        Appearance12.Image = CType(resources.GetObject("Appearance69.Image"), Object)
        ButtonTool141.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ButtonTool141.SharedPropsInternal.Caption = "Anular Comprobantes"
        Appearance13.Image = CType(resources.GetObject("Appearance97.Image"), Object)
        Appearance14.Image = CType(resources.GetObject("Appearance98.Image"), Object)
        ButtonTool142.SharedPropsInternal.AppearancesLarge.Appearance = Appearance13
        ButtonTool142.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool142.SharedPropsInternal.Caption = "Tipos de Documentos"
        Appearance15.Image = CType(resources.GetObject("Appearance99.Image"), Object)
        ButtonTool143.SharedPropsInternal.AppearancesLarge.Appearance = Appearance15
        ButtonTool143.SharedPropsInternal.Caption = "Calles"
        Appearance16.Image = CType(resources.GetObject("Appearance100.Image"), Object)
        Appearance17.Image = CType(resources.GetObject("Appearance101.Image"), Object)
        ButtonTool144.SharedPropsInternal.AppearancesLarge.Appearance = Appearance16
        ButtonTool144.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool144.SharedPropsInternal.Caption = "Localidades"
        Appearance18.Image = CType(resources.GetObject("Appearance102.Image"), Object)
        Appearance19.Image = CType(resources.GetObject("Appearance103.Image"), Object)
        ButtonTool145.SharedPropsInternal.AppearancesLarge.Appearance = Appearance18
        ButtonTool145.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        ButtonTool145.SharedPropsInternal.Caption = "Inf. Utilidades por Cliente"
        Appearance20.Image = CType(resources.GetObject("Appearance104.Image"), Object)
        Appearance21.Image = CType(resources.GetObject("Appearance105.Image"), Object)
        ButtonTool146.SharedPropsInternal.AppearancesLarge.Appearance = Appearance20
        ButtonTool146.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        ButtonTool146.SharedPropsInternal.Caption = "Clientes"
        Appearance22.Image = CType(resources.GetObject("Appearance106.Image"), Object)
        Appearance23.Image = CType(resources.GetObject("Appearance107.Image"), Object)
        ButtonTool147.SharedPropsInternal.AppearancesLarge.Appearance = Appearance22
        ButtonTool147.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool147.SharedPropsInternal.Caption = "Facturación"
        Appearance24.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        ButtonTool148.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool148.SharedPropsInternal.Caption = "Cuentas Bancarias"
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        ButtonTool149.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        ButtonTool149.SharedPropsInternal.Caption = "Bancos"
        Appearance26.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        ButtonTool150.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        ButtonTool150.SharedPropsInternal.Caption = "Cuentas Bancos"
        ButtonTool151.SharedPropsInternal.Caption = "Movimientos Posdatados"
        Appearance27.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        ButtonTool152.SharedPropsInternal.AppearancesLarge.Appearance = Appearance27
        ButtonTool152.SharedPropsInternal.Caption = "Libro Bancos"
        ButtonTool153.SharedPropsInternal.Caption = "Intercambio de movimientos"
        Appearance28.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        ButtonTool154.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        ButtonTool154.SharedPropsInternal.Caption = "Resumen de Caja"
        Appearance29.Image = CType(resources.GetObject("Appearance108.Image"), Object)
        Appearance30.Image = CType(resources.GetObject("Appearance109.Image"), Object)
        ButtonTool155.SharedPropsInternal.AppearancesLarge.Appearance = Appearance29
        ButtonTool155.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool155.SharedPropsInternal.Caption = "Movimientos de Caja"
        Appearance31.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        ButtonTool156.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool156.SharedPropsInternal.Caption = "Mayor de Cuentas de Caja"
        Appearance32.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        ButtonTool157.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ButtonTool157.SharedPropsInternal.Caption = "Cheques de Terceros"
        Appearance33.Image = CType(resources.GetObject("Appearance110.Image"), Object)
        Appearance34.Image = CType(resources.GetObject("Appearance111.Image"), Object)
        ButtonTool158.SharedPropsInternal.AppearancesLarge.Appearance = Appearance33
        ButtonTool158.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ButtonTool158.SharedPropsInternal.Caption = "Cheques Propios"
        Appearance35.Image = CType(resources.GetObject("Appearance112.Image"), Object)
        Appearance36.Image = CType(resources.GetObject("Appearance113.Image"), Object)
        ButtonTool159.SharedPropsInternal.AppearancesLarge.Appearance = Appearance35
        ButtonTool159.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        ButtonTool159.SharedPropsInternal.Caption = "Informe de Cheques Propios"
        Appearance37.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        ButtonTool160.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37
        ButtonTool160.SharedPropsInternal.Caption = "Libro de IVA Compras"
        Appearance38.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        ButtonTool161.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        ButtonTool161.SharedPropsInternal.Caption = "Resumen por Comprobantes Compras"
        Appearance39.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        ButtonTool162.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
        ButtonTool162.SharedPropsInternal.Caption = "Rubros Compras"
        Appearance40.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        ButtonTool163.SharedPropsInternal.AppearancesLarge.Appearance = Appearance40
        ButtonTool163.SharedPropsInternal.Caption = "Proveedores"
        Appearance41.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        ButtonTool164.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool164.SharedPropsInternal.Caption = "Consulta de Proveedores"
        Appearance42.Image = CType(resources.GetObject("Appearance114.Image"), Object)
        Appearance43.Image = CType(resources.GetObject("Appearance115.Image"), Object)
        ButtonTool165.SharedPropsInternal.AppearancesLarge.Appearance = Appearance42
        ButtonTool165.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        ButtonTool165.SharedPropsInternal.Caption = "Usuarios"
        Appearance44.Image = CType(resources.GetObject("Appearance116.Image"), Object)
        Appearance45.Image = CType(resources.GetObject("Appearance117.Image"), Object)
        ButtonTool166.SharedPropsInternal.AppearancesLarge.Appearance = Appearance44
        ButtonTool166.SharedPropsInternal.AppearancesSmall.Appearance = Appearance45
        ButtonTool166.SharedPropsInternal.Caption = "Asignar Roles a Usuarios"
        ButtonTool167.SharedPropsInternal.Caption = "Funciones"
        ButtonTool168.SharedPropsInternal.Caption = "Asignar Funciones a Roles"
        ButtonTool169.SharedPropsInternal.Caption = "Roles"
        ButtonTool170.SharedPropsInternal.Caption = "Consulta Roles de Usuarios"
        Appearance46.Image = CType(resources.GetObject("Appearance118.Image"), Object)
        Appearance47.Image = CType(resources.GetObject("Appearance119.Image"), Object)
        ButtonTool171.SharedPropsInternal.AppearancesLarge.Appearance = Appearance46
        ButtonTool171.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47
        ButtonTool171.SharedPropsInternal.Caption = "Backup"
        Appearance48.Image = CType(resources.GetObject("Appearance120.Image"), Object)
        Appearance49.Image = CType(resources.GetObject("Appearance121.Image"), Object)
        ButtonTool172.SharedPropsInternal.AppearancesLarge.Appearance = Appearance48
        ButtonTool172.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
        ButtonTool172.SharedPropsInternal.Caption = "Actualizar Precios"
        Appearance50.Image = CType(resources.GetObject("Appearance74.Image"), Object)
        ButtonTool173.SharedPropsInternal.AppearancesLarge.Appearance = Appearance50
        ButtonTool173.SharedPropsInternal.Caption = "Consultar Ventas"
        Appearance51.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        ButtonTool174.SharedPropsInternal.AppearancesSmall.Appearance = Appearance51
        ButtonTool174.SharedPropsInternal.Caption = "Sucursales"
        ButtonTool175.SharedPropsInternal.Caption = "Parametros"
        Appearance52.Image = CType(resources.GetObject("Appearance68.Image"), Object)
        ButtonTool176.SharedPropsInternal.AppearancesSmall.Appearance = Appearance52
        ButtonTool176.SharedPropsInternal.Caption = "Anular Comprobantes Sin Emitir"
        Appearance53.Image = CType(resources.GetObject("Appearance67.Image"), Object)
        ButtonTool177.SharedPropsInternal.AppearancesSmall.Appearance = Appearance53
        ButtonTool177.SharedPropsInternal.Caption = "Consulta Numeración"
        Appearance54.Image = CType(resources.GetObject("Appearance70.Image"), Object)
        ButtonTool178.SharedPropsInternal.AppearancesSmall.Appearance = Appearance54
        ButtonTool178.SharedPropsInternal.Caption = "Eliminar Comprobantes"
        Appearance55.Image = CType(resources.GetObject("Appearance71.Image"), Object)
        ButtonTool179.SharedPropsInternal.AppearancesSmall.Appearance = Appearance55
        ButtonTool179.SharedPropsInternal.Caption = "Eliminar Ventas"
        Appearance56.Image = CType(resources.GetObject("Appearance122.Image"), Object)
        Appearance57.Image = CType(resources.GetObject("Appearance123.Image"), Object)
        ButtonTool180.SharedPropsInternal.AppearancesLarge.Appearance = Appearance56
        ButtonTool180.SharedPropsInternal.AppearancesSmall.Appearance = Appearance57
        ButtonTool180.SharedPropsInternal.Caption = "Facturación Rapida"
        Appearance58.Image = CType(resources.GetObject("Appearance124.Image"), Object)
        ButtonTool181.SharedPropsInternal.AppearancesSmall.Appearance = Appearance58
        ButtonTool181.SharedPropsInternal.Caption = "Libro de IVA Ventas"
        Appearance59.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        ButtonTool182.SharedPropsInternal.AppearancesLarge.Appearance = Appearance59
        ButtonTool182.SharedPropsInternal.Caption = "Movimiento Stock"
        Appearance60.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        ButtonTool183.SharedPropsInternal.AppearancesLarge.Appearance = Appearance60
        ButtonTool183.SharedPropsInternal.Caption = "Consultar Compras"
        ButtonTool184.SharedPropsInternal.Caption = "Depositos Bancarios"
        Appearance61.Image = CType(resources.GetObject("Appearance130.Image"), Object)
        Appearance62.Image = CType(resources.GetObject("Appearance131.Image"), Object)
        ButtonTool185.SharedPropsInternal.AppearancesLarge.Appearance = Appearance61
        ButtonTool185.SharedPropsInternal.AppearancesSmall.Appearance = Appearance62
        ButtonTool185.SharedPropsInternal.Caption = "Registración de Pagos"
        Appearance63.Image = CType(resources.GetObject("Appearance132.Image"), Object)
        Appearance64.Image = CType(resources.GetObject("Appearance133.Image"), Object)
        ButtonTool186.SharedPropsInternal.AppearancesLarge.Appearance = Appearance63
        ButtonTool186.SharedPropsInternal.AppearancesSmall.Appearance = Appearance64
        ButtonTool186.SharedPropsInternal.Caption = "Impresoras"
        ButtonTool187.SharedPropsInternal.Caption = "Parametros del Sistema"
        ButtonTool188.SharedPropsInternal.Caption = "Impresoras a Comprobantes"
        Appearance65.Image = CType(resources.GetObject("Appearance134.Image"), Object)
        ButtonTool189.SharedPropsInternal.AppearancesSmall.Appearance = Appearance65
        ButtonTool189.SharedPropsInternal.Caption = "Categorias"
        Appearance66.Image = CType(resources.GetObject("Appearance135.Image"), Object)
        Appearance67.Image = CType(resources.GetObject("Appearance136.Image"), Object)
        ButtonTool190.SharedPropsInternal.AppearancesLarge.Appearance = Appearance66
        ButtonTool190.SharedPropsInternal.AppearancesSmall.Appearance = Appearance67
        ButtonTool190.SharedPropsInternal.Caption = "Empleados"
        Appearance68.Image = CType(resources.GetObject("Appearance137.Image"), Object)
        ButtonTool191.SharedPropsInternal.AppearancesSmall.Appearance = Appearance68
        ButtonTool191.SharedPropsInternal.Caption = "Marcas"
        Appearance69.Image = CType(resources.GetObject("Appearance138.Image"), Object)
        ButtonTool192.SharedPropsInternal.AppearancesLarge.Appearance = Appearance69
        ButtonTool192.SharedPropsInternal.Caption = "Productos"
        Appearance70.Image = CType(resources.GetObject("Appearance139.Image"), Object)
        ButtonTool193.SharedPropsInternal.AppearancesSmall.Appearance = Appearance70
        ButtonTool193.SharedPropsInternal.Caption = "Productos por Sucursal"
        Appearance71.Image = CType(resources.GetObject("Appearance140.Image"), Object)
        ButtonTool194.SharedPropsInternal.AppearancesSmall.Appearance = Appearance71
        ButtonTool194.SharedPropsInternal.Caption = "Rubros"
        ButtonTool195.SharedPropsInternal.Caption = "SubRubros"
        Appearance72.Image = CType(resources.GetObject("Appearance142.Image"), Object)
        ButtonTool196.SharedPropsInternal.AppearancesSmall.Appearance = Appearance72
        ButtonTool196.SharedPropsInternal.Caption = "Rutas"
        Appearance73.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ButtonTool197.SharedPropsInternal.AppearancesSmall.Appearance = Appearance73
        ButtonTool197.SharedPropsInternal.Caption = "Clientes - Asignación de Descuentos en SubRubros"
        Appearance74.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        ButtonTool198.SharedPropsInternal.AppearancesSmall.Appearance = Appearance74
        ButtonTool198.SharedPropsInternal.Caption = "Familias"
        ButtonTool199.SharedPropsInternal.Caption = "Modelos"
        ButtonTool200.SharedPropsInternal.Caption = "Productos ( Baja Masiva )"
        Appearance75.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        ButtonTool201.SharedPropsInternal.AppearancesSmall.Appearance = Appearance75
        ButtonTool201.SharedPropsInternal.Caption = "Transportistas"
        Appearance76.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        ButtonTool202.SharedPropsInternal.AppearancesLarge.Appearance = Appearance76
        ButtonTool202.SharedPropsInternal.Caption = "Anular Recibos"
        Appearance77.Image = CType(resources.GetObject("Appearance58.Image"), Object)
        ButtonTool203.SharedPropsInternal.AppearancesSmall.Appearance = Appearance77
        ButtonTool203.SharedPropsInternal.Caption = "Cobranzas a Realizar"
        Appearance78.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        ButtonTool204.SharedPropsInternal.AppearancesSmall.Appearance = Appearance78
        ButtonTool204.SharedPropsInternal.Caption = "Consultar Cta. Cte. Clientes"
        Appearance79.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        ButtonTool205.SharedPropsInternal.AppearancesSmall.Appearance = Appearance79
        ButtonTool205.SharedPropsInternal.Caption = "Consultar  Cta. Cte. Clientes DH"
        Appearance80.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        ButtonTool206.SharedPropsInternal.AppearancesSmall.Appearance = Appearance80
        ButtonTool206.SharedPropsInternal.Caption = "Consultar Cta. Cte. Detalle Clientes"
        Appearance81.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        ButtonTool207.SharedPropsInternal.AppearancesSmall.Appearance = Appearance81
        ButtonTool207.SharedPropsInternal.Caption = "Consultar Cta. Cte. Detalle Clientes DH"
        Appearance82.Image = CType(resources.GetObject("Appearance55.Image"), Object)
        ButtonTool208.SharedPropsInternal.AppearancesSmall.Appearance = Appearance82
        ButtonTool208.SharedPropsInternal.Caption = "Consultar Recibos a Clientes"
        Appearance83.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        ButtonTool209.SharedPropsInternal.AppearancesLarge.Appearance = Appearance83
        ButtonTool209.SharedPropsInternal.Caption = "Anular Pagos a Proveedores"
        Appearance84.Image = CType(resources.GetObject("Appearance62.Image"), Object)
        ButtonTool210.SharedPropsInternal.AppearancesSmall.Appearance = Appearance84
        ButtonTool210.SharedPropsInternal.Caption = "Consultar Cta. Cte. Detalle Proveedores"
        Appearance85.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        ButtonTool211.SharedPropsInternal.AppearancesLarge.Appearance = Appearance85
        ButtonTool211.SharedPropsInternal.Caption = "Blanquear Stock"
        Appearance86.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        ButtonTool212.SharedPropsInternal.AppearancesLarge.Appearance = Appearance86
        ButtonTool212.SharedPropsInternal.Caption = "Capital Invertido"
        Appearance87.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        ButtonTool213.SharedPropsInternal.AppearancesSmall.Appearance = Appearance87
        ButtonTool213.SharedPropsInternal.Caption = "Detalle Movimientos de Productos"
        Appearance88.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        ButtonTool214.SharedPropsInternal.AppearancesSmall.Appearance = Appearance88
        ButtonTool214.SharedPropsInternal.Caption = "Listado de Stock"
        Appearance89.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        ButtonTool215.SharedPropsInternal.AppearancesLarge.Appearance = Appearance89
        ButtonTool215.SharedPropsInternal.Caption = "Consolidado"
        ButtonTool216.SharedPropsInternal.Caption = "Estadistica de Ventas Clientes"
        Appearance90.Image = CType(resources.GetObject("Appearance76.Image"), Object)
        ButtonTool217.SharedPropsInternal.AppearancesSmall.Appearance = Appearance90
        ButtonTool217.SharedPropsInternal.Caption = "Estadistica de Ventas Productos"
        Appearance91.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance92.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        ButtonTool218.SharedPropsInternal.AppearancesLarge.Appearance = Appearance91
        ButtonTool218.SharedPropsInternal.AppearancesSmall.Appearance = Appearance92
        ButtonTool218.SharedPropsInternal.Caption = "Consultar Planillas"
        Appearance93.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        ButtonTool219.SharedPropsInternal.AppearancesSmall.Appearance = Appearance93
        ButtonTool219.SharedPropsInternal.Caption = "Cuentas Caja"
        Appearance94.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        ButtonTool220.SharedPropsInternal.AppearancesSmall.Appearance = Appearance94
        ButtonTool220.SharedPropsInternal.Caption = "Consultar Ventas Planillas"
        Appearance95.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        ButtonTool221.SharedPropsInternal.AppearancesSmall.Appearance = Appearance95
        ButtonTool221.SharedPropsInternal.Caption = "Resumen Anual de Caja"
        ButtonTool222.SharedPropsInternal.Caption = "Resumen Anual"
        ButtonTool223.SharedPropsInternal.Caption = "Resumen Anual por Moneda"
        ButtonTool224.SharedPropsInternal.Caption = "Intercambio de Movimientos"
        Appearance96.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        ButtonTool225.SharedPropsInternal.AppearancesLarge.Appearance = Appearance96
        ButtonTool225.SharedPropsInternal.Caption = "Saldos Ctas Bancarias"
        ButtonTool226.SharedPropsInternal.Caption = "Consultar Depositos Bancarios"
        Appearance97.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        ButtonTool227.SharedPropsInternal.AppearancesSmall.Appearance = Appearance97
        ButtonTool227.SharedPropsInternal.Caption = "Informe de Cheques Terceros"
        Appearance98.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        ButtonTool228.SharedPropsInternal.AppearancesSmall.Appearance = Appearance98
        ButtonTool228.SharedPropsInternal.Caption = "Modificar Compras"
        Appearance99.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        ButtonTool229.SharedPropsInternal.AppearancesLarge.Appearance = Appearance99
        ButtonTool229.SharedPropsInternal.Caption = "Recibos"
        Appearance100.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        ButtonTool230.SharedPropsInternal.AppearancesLarge.Appearance = Appearance100
        ButtonTool230.SharedPropsInternal.Caption = "Pago a Proveedores"
        Appearance101.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        ButtonTool231.SharedPropsInternal.AppearancesSmall.Appearance = Appearance101
        ButtonTool231.SharedPropsInternal.Caption = "Consultar Cta. Cte. Proveedores"
        Appearance102.Image = CType(resources.GetObject("Appearance54.Image"), Object)
        ButtonTool232.SharedPropsInternal.AppearancesSmall.Appearance = Appearance102
        ButtonTool232.SharedPropsInternal.Caption = "Eliminar Recibos Anulados"
        Appearance103.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        ButtonTool233.SharedPropsInternal.AppearancesLarge.Appearance = Appearance103
        ButtonTool233.SharedPropsInternal.Caption = "Saldo Cta. Cte. Clientes"
        Appearance104.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        ButtonTool234.SharedPropsInternal.AppearancesSmall.Appearance = Appearance104
        ButtonTool234.SharedPropsInternal.Caption = "Registrar Movimientos Ctas. Ctes."
        Appearance105.Image = CType(resources.GetObject("Appearance52.Image"), Object)
        ButtonTool235.SharedPropsInternal.AppearancesSmall.Appearance = Appearance105
        ButtonTool235.SharedPropsInternal.Caption = "Kardex Cta. Cte. Clientes"
        Appearance106.Image = CType(resources.GetObject("Appearance57.Image"), Object)
        ButtonTool236.SharedPropsInternal.AppearancesLarge.Appearance = Appearance106
        ButtonTool236.SharedPropsInternal.Caption = "Saldo Cta. Cte. Proveedores"
        Appearance107.Image = CType(resources.GetObject("Appearance65.Image"), Object)
        ButtonTool237.SharedPropsInternal.AppearancesSmall.Appearance = Appearance107
        ButtonTool237.SharedPropsInternal.Caption = "Registrar Movimientos Cta. Cte. Prov."
        Appearance108.Image = CType(resources.GetObject("Appearance63.Image"), Object)
        ButtonTool238.SharedPropsInternal.AppearancesSmall.Appearance = Appearance108
        ButtonTool238.SharedPropsInternal.Caption = "Consultar Cta. Cte. Proveedores DH"
        Appearance109.Image = CType(resources.GetObject("Appearance64.Image"), Object)
        ButtonTool239.SharedPropsInternal.AppearancesSmall.Appearance = Appearance109
        ButtonTool239.SharedPropsInternal.Caption = "Consultar Cta. Cte. Detalle Proveedores DH"
        Appearance110.Image = CType(resources.GetObject("Appearance60.Image"), Object)
        ButtonTool240.SharedPropsInternal.AppearancesSmall.Appearance = Appearance110
        ButtonTool240.SharedPropsInternal.Caption = "Kardex Cta. Cte. Proveedores"
        Appearance111.Image = CType(resources.GetObject("Appearance59.Image"), Object)
        ButtonTool241.SharedPropsInternal.AppearancesSmall.Appearance = Appearance111
        ButtonTool241.SharedPropsInternal.Caption = "Consultar Pagos a Proveedores"
        ButtonTool242.SharedPropsInternal.Caption = "Pedidos"
        Appearance112.Image = CType(resources.GetObject("Appearance77.Image"), Object)
        ButtonTool243.SharedPropsInternal.AppearancesSmall.Appearance = Appearance112
        ButtonTool243.SharedPropsInternal.Caption = "Inf. Totales de Ventas por Dia"
        Appearance113.Image = CType(resources.GetObject("Appearance88.Image"), Object)
        ButtonTool244.SharedPropsInternal.AppearancesSmall.Appearance = Appearance113
        ButtonTool244.SharedPropsInternal.Caption = "Resumen por Comprobantes Ventas"
        Appearance114.Image = CType(resources.GetObject("Appearance72.Image"), Object)
        ButtonTool245.SharedPropsInternal.AppearancesSmall.Appearance = Appearance114
        ButtonTool245.SharedPropsInternal.Caption = "Modificar Comprobantes"
        Appearance115.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        ButtonTool246.SharedPropsInternal.AppearancesLarge.Appearance = Appearance115
        ButtonTool246.SharedPropsInternal.Caption = "Movimientos de Compras"
        ButtonTool247.SharedPropsInternal.Caption = "Inf. Canales y Rubros"
        Appearance116.Image = CType(resources.GetObject("Appearance66.Image"), Object)
        ButtonTool248.SharedPropsInternal.AppearancesSmall.Appearance = Appearance116
        ButtonTool248.SharedPropsInternal.Caption = "Inf. Cajones y Hectolitros"
        ButtonTool249.SharedPropsInternal.Caption = "Restaurar Base de Datos"
        Appearance117.Image = CType(resources.GetObject("Appearance73.Image"), Object)
        ButtonTool250.SharedPropsInternal.AppearancesSmall.Appearance = Appearance117
        ButtonTool250.SharedPropsInternal.Caption = "Consultar Facturables"
        Appearance118.Image = CType(resources.GetObject("Appearance125.Image"), Object)
        ButtonTool251.SharedPropsInternal.AppearancesSmall.Appearance = Appearance118
        ButtonTool251.SharedPropsInternal.Caption = "Comparativo Estadística de Ventas por Producto"
        Appearance119.Image = CType(resources.GetObject("Appearance126.Image"), Object)
        ButtonTool252.SharedPropsInternal.AppearancesSmall.Appearance = Appearance119
        ButtonTool252.SharedPropsInternal.Caption = "Inf. de Utilidades Por Comprobantes"
        Appearance120.Image = CType(resources.GetObject("Appearance127.Image"), Object)
        ButtonTool253.SharedPropsInternal.AppearancesSmall.Appearance = Appearance120
        ButtonTool253.SharedPropsInternal.Caption = "Inf. de Utilidades Por Comprobantes Detallado"
        Appearance121.Image = CType(resources.GetObject("Appearance128.Image"), Object)
        ButtonTool254.SharedPropsInternal.AppearancesSmall.Appearance = Appearance121
        ButtonTool254.SharedPropsInternal.Caption = "Inf. de Utilidades Por Marca"
        Appearance122.Image = CType(resources.GetObject("Appearance129.Image"), Object)
        ButtonTool255.SharedPropsInternal.AppearancesSmall.Appearance = Appearance122
        ButtonTool255.SharedPropsInternal.Caption = "Inf. de Ventas por Producto/Cliente"
        Appearance123.Image = CType(resources.GetObject("Appearance143.Image"), Object)
        ButtonTool256.SharedPropsInternal.AppearancesSmall.Appearance = Appearance123
        ButtonTool256.SharedPropsInternal.Caption = "Inf. de Ventas por SubRubro/Producto"
        Appearance124.Image = CType(resources.GetObject("Appearance144.Image"), Object)
        ButtonTool257.SharedPropsInternal.AppearancesSmall.Appearance = Appearance124
        ButtonTool257.SharedPropsInternal.Caption = "Inf. de Venta Suma por Productos"
        Appearance125.Image = CType(resources.GetObject("Appearance75.Image"), Object)
        ButtonTool258.SharedPropsInternal.AppearancesSmall.Appearance = Appearance125
        ButtonTool258.SharedPropsInternal.Caption = "Impresión Masiva"
        Me.utmMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool133, ButtonTool134, ButtonTool135, ButtonTool136, ButtonTool137, ButtonTool138, ButtonTool139, ButtonTool140, ButtonTool141, ButtonTool142, ButtonTool143, ButtonTool144, ButtonTool145, ButtonTool146, ButtonTool147, ButtonTool148, ButtonTool149, ButtonTool150, ButtonTool151, ButtonTool152, ButtonTool153, ButtonTool154, ButtonTool155, ButtonTool156, ButtonTool157, ButtonTool158, ButtonTool159, ButtonTool160, ButtonTool161, ButtonTool162, ButtonTool163, ButtonTool164, ButtonTool165, ButtonTool166, ButtonTool167, ButtonTool168, ButtonTool169, ButtonTool170, ButtonTool171, ButtonTool172, ButtonTool173, ButtonTool174, ButtonTool175, ButtonTool176, ButtonTool177, ButtonTool178, ButtonTool179, ButtonTool180, ButtonTool181, ButtonTool182, ButtonTool183, ButtonTool184, ButtonTool185, ButtonTool186, ButtonTool187, ButtonTool188, ButtonTool189, ButtonTool190, ButtonTool191, ButtonTool192, ButtonTool193, ButtonTool194, ButtonTool195, ButtonTool196, ButtonTool197, ButtonTool198, ButtonTool199, ButtonTool200, ButtonTool201, ButtonTool202, ButtonTool203, ButtonTool204, ButtonTool205, ButtonTool206, ButtonTool207, ButtonTool208, ButtonTool209, ButtonTool210, ButtonTool211, ButtonTool212, ButtonTool213, ButtonTool214, ButtonTool215, ButtonTool216, ButtonTool217, ButtonTool218, ButtonTool219, ButtonTool220, ButtonTool221, ButtonTool222, ButtonTool223, ButtonTool224, ButtonTool225, ButtonTool226, ButtonTool227, ButtonTool228, ButtonTool229, ButtonTool230, ButtonTool231, ButtonTool232, ButtonTool233, ButtonTool234, ButtonTool235, ButtonTool236, ButtonTool237, ButtonTool238, ButtonTool239, ButtonTool240, ButtonTool241, ButtonTool242, ButtonTool243, ButtonTool244, ButtonTool245, ButtonTool246, ButtonTool247, ButtonTool248, ButtonTool249, ButtonTool250, ButtonTool251, ButtonTool252, ButtonTool253, ButtonTool254, ButtonTool255, ButtonTool256, ButtonTool257, ButtonTool258})
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._Form1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 187)
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 275)
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.utmMenu
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._Form1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1047, 187)
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 275)
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.utmMenu
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(0, 462)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(1055, 0)
        Me.UltraToolbarsDockArea2.ToolbarsManager = Me.utmMenu
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.InitialResizeAreaExtent = 8
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(8, 187)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(8, 275)
        Me.UltraToolbarsDockArea3.ToolbarsManager = Me.utmMenu
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.InitialResizeAreaExtent = 8
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(1039, 187)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(8, 275)
        Me.UltraToolbarsDockArea4.ToolbarsManager = Me.utmMenu
        '
        'UltraToolbarsDockArea9
        '
        Me.UltraToolbarsDockArea9.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea9.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea9.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea9.Location = New System.Drawing.Point(0, 462)
        Me.UltraToolbarsDockArea9.Name = "UltraToolbarsDockArea9"
        Me.UltraToolbarsDockArea9.Size = New System.Drawing.Size(1055, 0)
        Me.UltraToolbarsDockArea9.ToolbarsManager = Me.utmMenu
        '
        'UltraToolbarsDockArea10
        '
        Me.UltraToolbarsDockArea10.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea10.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea10.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea10.InitialResizeAreaExtent = 8
        Me.UltraToolbarsDockArea10.Location = New System.Drawing.Point(16, 187)
        Me.UltraToolbarsDockArea10.Name = "UltraToolbarsDockArea10"
        Me.UltraToolbarsDockArea10.Size = New System.Drawing.Size(8, 275)
        Me.UltraToolbarsDockArea10.ToolbarsManager = Me.utmMenu
        '
        'UltraToolbarsDockArea11
        '
        Me.UltraToolbarsDockArea11.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea11.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea11.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea11.InitialResizeAreaExtent = 8
        Me.UltraToolbarsDockArea11.Location = New System.Drawing.Point(1031, 187)
        Me.UltraToolbarsDockArea11.Name = "UltraToolbarsDockArea11"
        Me.UltraToolbarsDockArea11.Size = New System.Drawing.Size(8, 275)
        Me.UltraToolbarsDockArea11.ToolbarsManager = Me.utmMenu
        '
        'UltraToolbarsDockArea5
        '
        Me.UltraToolbarsDockArea5.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea5.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea5.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea5.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea5.Name = "UltraToolbarsDockArea5"
        Me.UltraToolbarsDockArea5.Size = New System.Drawing.Size(1055, 187)
        Me.UltraToolbarsDockArea5.ToolbarsManager = Me.utmMenu
        '
        'UltraToolbarsDockArea6
        '
        Me.UltraToolbarsDockArea6.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea6.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea6.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea6.Location = New System.Drawing.Point(0, 462)
        Me.UltraToolbarsDockArea6.Name = "UltraToolbarsDockArea6"
        Me.UltraToolbarsDockArea6.Size = New System.Drawing.Size(1055, 0)
        Me.UltraToolbarsDockArea6.ToolbarsManager = Me.utmMenu
        '
        'UltraToolbarsDockArea7
        '
        Me.UltraToolbarsDockArea7.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea7.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea7.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea7.InitialResizeAreaExtent = 8
        Me.UltraToolbarsDockArea7.Location = New System.Drawing.Point(24, 187)
        Me.UltraToolbarsDockArea7.Name = "UltraToolbarsDockArea7"
        Me.UltraToolbarsDockArea7.Size = New System.Drawing.Size(8, 275)
        Me.UltraToolbarsDockArea7.ToolbarsManager = Me.utmMenu
        '
        'UltraToolbarsDockArea8
        '
        Me.UltraToolbarsDockArea8.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea8.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UltraToolbarsDockArea8.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea8.InitialResizeAreaExtent = 8
        Me.UltraToolbarsDockArea8.Location = New System.Drawing.Point(1023, 187)
        Me.UltraToolbarsDockArea8.Name = "UltraToolbarsDockArea8"
        Me.UltraToolbarsDockArea8.Size = New System.Drawing.Size(8, 275)
        Me.UltraToolbarsDockArea8.ToolbarsManager = Me.utmMenu
        '
        'BasePrincipal2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1055, 484)
        Me.Controls.Add(Me.UltraToolbarsDockArea7)
        Me.Controls.Add(Me.UltraToolbarsDockArea8)
        Me.Controls.Add(Me.UltraToolbarsDockArea10)
        Me.Controls.Add(Me.UltraToolbarsDockArea11)
        Me.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me.UltraToolbarsDockArea5)
        Me.Controls.Add(Me.UltraToolbarsDockArea6)
        Me.Controls.Add(Me.UltraToolbarsDockArea9)
        Me.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.stsPrincipal)
        Me.IsMdiContainer = True
        Me.Name = "BasePrincipal2"
        Me.Text = "BasePrincipal2"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.stsPrincipal.ResumeLayout(False)
        Me.stsPrincipal.PerformLayout()
        CType(Me.utmMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
