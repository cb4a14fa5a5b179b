Option Strict Off
Option Explicit On

Partial Public Class SistemaDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableClientes = CType(MyBase.Tables("Clientes"),ClientesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableClientes) Is Nothing) Then
            Me.tableClientes.InitVars
        End If
        Me.tableLocalidades = CType(MyBase.Tables("Localidades"),LocalidadesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableLocalidades) Is Nothing) Then
            Me.tableLocalidades.InitVars
        End If
        Me.tableTareas = CType(MyBase.Tables("Tareas"),TareasDataTable)
        If (initTable = true) AndAlso (Not (Me.tableTareas) Is Nothing) Then
            Me.tableTareas.InitVars
        End If
        Me.tableMarcas = CType(MyBase.Tables("Marcas"),MarcasDataTable)
        If (initTable = true) AndAlso (Not (Me.tableMarcas) Is Nothing) Then
            Me.tableMarcas.InitVars
        End If
        Me.tableRubros = CType(MyBase.Tables("Rubros"),RubrosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableRubros) Is Nothing) Then
            Me.tableRubros.InitVars
        End If
        Me.tableEmpleados = CType(MyBase.Tables("Empleados"),EmpleadosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableEmpleados) Is Nothing) Then
            Me.tableEmpleados.InitVars
        End If
        Me.tableCategorias = CType(MyBase.Tables("Categorias"),CategoriasDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCategorias) Is Nothing) Then
            Me.tableCategorias.InitVars
        End If
        Me.tableProveedores = CType(MyBase.Tables("Proveedores"),ProveedoresDataTable)
        If (initTable = true) AndAlso (Not (Me.tableProveedores) Is Nothing) Then
            Me.tableProveedores.InitVars
        End If
        Me.tableParametros = CType(MyBase.Tables("Parametros"),ParametrosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableParametros) Is Nothing) Then
            Me.tableParametros.InitVars
        End If
        Me.tableListaDePreciosCosto = CType(MyBase.Tables("ListaDePreciosCosto"),ListaDePreciosCostoDataTable)
        If (initTable = true) AndAlso (Not (Me.tableListaDePreciosCosto) Is Nothing) Then
            Me.tableListaDePreciosCosto.InitVars
        End If
        Me.tableProductos = CType(MyBase.Tables("Productos"),ProductosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableProductos) Is Nothing) Then
            Me.tableProductos.InitVars
        End If
        Me.tableVentas = CType(MyBase.Tables("Ventas"),VentasDataTable)
        If (initTable = true) AndAlso (Not (Me.tableVentas) Is Nothing) Then
            Me.tableVentas.InitVars
        End If
        Me.tableVentasProductos = CType(MyBase.Tables("VentasProductos"),VentasProductosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableVentasProductos) Is Nothing) Then
            Me.tableVentasProductos.InitVars
        End If
        Me.tableListadoDeStock = CType(MyBase.Tables("ListadoDeStock"),ListadoDeStockDataTable)
        If (initTable = true) AndAlso (Not (Me.tableListadoDeStock) Is Nothing) Then
            Me.tableListadoDeStock.InitVars
        End If
        Me.tableCompras = CType(MyBase.Tables("Compras"),ComprasDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCompras) Is Nothing) Then
            Me.tableCompras.InitVars
        End If
        Me.tableComprasProductos = CType(MyBase.Tables("ComprasProductos"),ComprasProductosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableComprasProductos) Is Nothing) Then
            Me.tableComprasProductos.InitVars
        End If
        Me.tableMovimientosComprasProductos = CType(MyBase.Tables("MovimientosComprasProductos"),MovimientosComprasProductosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableMovimientosComprasProductos) Is Nothing) Then
            Me.tableMovimientosComprasProductos.InitVars
        End If
        Me.tableBancos = CType(MyBase.Tables("Bancos"),BancosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableBancos) Is Nothing) Then
            Me.tableBancos.InitVars
        End If
        Me.tableCuentasDeCajas = CType(MyBase.Tables("CuentasDeCajas"),CuentasDeCajasDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCuentasDeCajas) Is Nothing) Then
            Me.tableCuentasDeCajas.InitVars
        End If
        Me.tableMovimientosDeCaja = CType(MyBase.Tables("MovimientosDeCaja"),MovimientosDeCajaDataTable)
        If (initTable = true) AndAlso (Not (Me.tableMovimientosDeCaja) Is Nothing) Then
            Me.tableMovimientosDeCaja.InitVars
        End If
        Me.tableCuentasCorrientes = CType(MyBase.Tables("CuentasCorrientes"),CuentasCorrientesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCuentasCorrientes) Is Nothing) Then
            Me.tableCuentasCorrientes.InitVars
        End If
        Me.tableCuentasCorrientesPagos = CType(MyBase.Tables("CuentasCorrientesPagos"),CuentasCorrientesPagosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCuentasCorrientesPagos) Is Nothing) Then
            Me.tableCuentasCorrientesPagos.InitVars
        End If
        Me.tableSaldosCtaCteClientes = CType(MyBase.Tables("SaldosCtaCteClientes"),SaldosCtaCteClientesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSaldosCtaCteClientes) Is Nothing) Then
            Me.tableSaldosCtaCteClientes.InitVars
        End If
        Me.tableSaldosCtaCteProveedores = CType(MyBase.Tables("SaldosCtaCteProveedores"),SaldosCtaCteProveedoresDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSaldosCtaCteProveedores) Is Nothing) Then
            Me.tableSaldosCtaCteProveedores.InitVars
        End If
        Me.tableCuentasCorrientesProvPagos = CType(MyBase.Tables("CuentasCorrientesProvPagos"),CuentasCorrientesProvPagosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCuentasCorrientesProvPagos) Is Nothing) Then
            Me.tableCuentasCorrientesProvPagos.InitVars
        End If
        Me.tableCuentasCorrientesProv = CType(MyBase.Tables("CuentasCorrientesProv"),CuentasCorrientesProvDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCuentasCorrientesProv) Is Nothing) Then
            Me.tableCuentasCorrientesProv.InitVars
        End If
        Me.tableCheques = CType(MyBase.Tables("Cheques"),ChequesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCheques) Is Nothing) Then
            Me.tableCheques.InitVars
        End If
        Me.tableTopVentasProductos = CType(MyBase.Tables("TopVentasProductos"),TopVentasProductosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableTopVentasProductos) Is Nothing) Then
            Me.tableTopVentasProductos.InitVars
        End If
        Me.tableResumenAnualDeCaja = CType(MyBase.Tables("ResumenAnualDeCaja"),ResumenAnualDeCajaDataTable)
        If (initTable = true) AndAlso (Not (Me.tableResumenAnualDeCaja) Is Nothing) Then
            Me.tableResumenAnualDeCaja.InitVars
        End If
        Me.tableDepositos = CType(MyBase.Tables("Depositos"),DepositosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableDepositos) Is Nothing) Then
            Me.tableDepositos.InitVars
        End If
        Me.tableListasDePrecios = CType(MyBase.Tables("ListasDePrecios"),ListasDePreciosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableListasDePrecios) Is Nothing) Then
            Me.tableListasDePrecios.InitVars
        End If
        Me.tableUnidadesDeMedidas = CType(MyBase.Tables("UnidadesDeMedidas"),UnidadesDeMedidasDataTable)
        If (initTable = true) AndAlso (Not (Me.tableUnidadesDeMedidas) Is Nothing) Then
            Me.tableUnidadesDeMedidas.InitVars
        End If
        Me.tableInfKilosDetallePorProductos = CType(MyBase.Tables("InfKilosDetallePorProductos"),InfKilosDetallePorProductosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableInfKilosDetallePorProductos) Is Nothing) Then
            Me.tableInfKilosDetallePorProductos.InitVars
        End If
        Me.tableInfDetalleVentasPorVendedor = CType(MyBase.Tables("InfDetalleVentasPorVendedor"),InfDetalleVentasPorVendedorDataTable)
        If (initTable = true) AndAlso (Not (Me.tableInfDetalleVentasPorVendedor) Is Nothing) Then
            Me.tableInfDetalleVentasPorVendedor.InitVars
        End If
        Me.tableInfKilosTotalesPorMarcas = CType(MyBase.Tables("InfKilosTotalesPorMarcas"),InfKilosTotalesPorMarcasDataTable)
        If (initTable = true) AndAlso (Not (Me.tableInfKilosTotalesPorMarcas) Is Nothing) Then
            Me.tableInfKilosTotalesPorMarcas.InitVars
        End If
        Me.tableInfKilosTotalesPorVendedor = CType(MyBase.Tables("InfKilosTotalesPorVendedor"),InfKilosTotalesPorVendedorDataTable)
        If (initTable = true) AndAlso (Not (Me.tableInfKilosTotalesPorVendedor) Is Nothing) Then
            Me.tableInfKilosTotalesPorVendedor.InitVars
        End If
        Me.tableInfTotalMarcasVentasPorVendedor = CType(MyBase.Tables("InfTotalMarcasVentasPorVendedor"),InfTotalMarcasVentasPorVendedorDataTable)
        If (initTable = true) AndAlso (Not (Me.tableInfTotalMarcasVentasPorVendedor) Is Nothing) Then
            Me.tableInfTotalMarcasVentasPorVendedor.InitVars
        End If
        Me.tableInfTotalVentasPorVendedor = CType(MyBase.Tables("InfTotalVentasPorVendedor"),InfTotalVentasPorVendedorDataTable)
        If (initTable = true) AndAlso (Not (Me.tableInfTotalVentasPorVendedor) Is Nothing) Then
            Me.tableInfTotalVentasPorVendedor.InitVars
        End If
        Me.tableDetallePagosAProveedores = CType(MyBase.Tables("DetallePagosAProveedores"),DetallePagosAProveedoresDataTable)
        If (initTable = true) AndAlso (Not (Me.tableDetallePagosAProveedores) Is Nothing) Then
            Me.tableDetallePagosAProveedores.InitVars
        End If
        Me.tableDetalleRecibosAClientes = CType(MyBase.Tables("DetalleRecibosAClientes"),DetalleRecibosAClientesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableDetalleRecibosAClientes) Is Nothing) Then
            Me.tableDetalleRecibosAClientes.InitVars
        End If
        Me.tableUtilidadesPorCliente = CType(MyBase.Tables("UtilidadesPorCliente"),UtilidadesPorClienteDataTable)
        If (initTable = true) AndAlso (Not (Me.tableUtilidadesPorCliente) Is Nothing) Then
            Me.tableUtilidadesPorCliente.InitVars
        End If
        Me.tableInfKilosTotalesPorClientes = CType(MyBase.Tables("InfKilosTotalesPorClientes"),InfKilosTotalesPorClientesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableInfKilosTotalesPorClientes) Is Nothing) Then
            Me.tableInfKilosTotalesPorClientes.InitVars
        End If
        Me.tableTransportistas = CType(MyBase.Tables("Transportistas"),TransportistasDataTable)
        If (initTable = true) AndAlso (Not (Me.tableTransportistas) Is Nothing) Then
            Me.tableTransportistas.InitVars
        End If
        Me.tableInfVentasDetallePorProductos = CType(MyBase.Tables("InfVentasDetallePorProductos"),InfVentasDetallePorProductosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableInfVentasDetallePorProductos) Is Nothing) Then
            Me.tableInfVentasDetallePorProductos.InitVars
        End If
        Me.tableSubRubros = CType(MyBase.Tables("SubRubros"),SubRubrosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSubRubros) Is Nothing) Then
            Me.tableSubRubros.InitVars
        End If
        Me.tableModelos = CType(MyBase.Tables("Modelos"),ModelosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableModelos) Is Nothing) Then
            Me.tableModelos.InitVars
        End If
        Me.tableCuentasCorrientesDH = CType(MyBase.Tables("CuentasCorrientesDH"),CuentasCorrientesDHDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCuentasCorrientesDH) Is Nothing) Then
            Me.tableCuentasCorrientesDH.InitVars
        End If
        Me.tableCuentasCorrientesPagosDH = CType(MyBase.Tables("CuentasCorrientesPagosDH"),CuentasCorrientesPagosDHDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCuentasCorrientesPagosDH) Is Nothing) Then
            Me.tableCuentasCorrientesPagosDH.InitVars
        End If
        Me.tableCobranzasaRealizar = CType(MyBase.Tables("CobranzasaRealizar"),CobranzasaRealizarDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCobranzasaRealizar) Is Nothing) Then
            Me.tableCobranzasaRealizar.InitVars
        End If
        Me.tableVentasObservaciones = CType(MyBase.Tables("VentasObservaciones"),VentasObservacionesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableVentasObservaciones) Is Nothing) Then
            Me.tableVentasObservaciones.InitVars
        End If
        Me.tableEVentasProductos = CType(MyBase.Tables("EVentasProductos"),EVentasProductosDataTable)
        If (initTable = true) AndAlso (Not (Me.tableEVentasProductos) Is Nothing) Then
            Me.tableEVentasProductos.InitVars
        End If
        Me.tableEVentasClientes = CType(MyBase.Tables("EVentasClientes"),EVentasClientesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableEVentasClientes) Is Nothing) Then
            Me.tableEVentasClientes.InitVars
        End If
        Me.relationFK_Clientes_Clientes = Me.Relations("FK_Clientes_Clientes")
        Me.relationFK_Clientes_Localidades = Me.Relations("FK_Clientes_Localidades")
        Me.relationFK_Productos_TiposDeProductos = Me.Relations("FK_Productos_TiposDeProductos")
        Me.relationFK_Productos_Marcas = Me.Relations("FK_Productos_Marcas")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "SistemaDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/SistemaDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableClientes = New ClientesDataTable()
        MyBase.Tables.Add(Me.tableClientes)
        Me.tableLocalidades = New LocalidadesDataTable()
        MyBase.Tables.Add(Me.tableLocalidades)
        Me.tableTareas = New TareasDataTable()
        MyBase.Tables.Add(Me.tableTareas)
        Me.tableMarcas = New MarcasDataTable()
        MyBase.Tables.Add(Me.tableMarcas)
        Me.tableRubros = New RubrosDataTable()
        MyBase.Tables.Add(Me.tableRubros)
        Me.tableEmpleados = New EmpleadosDataTable()
        MyBase.Tables.Add(Me.tableEmpleados)
        Me.tableCategorias = New CategoriasDataTable()
        MyBase.Tables.Add(Me.tableCategorias)
        Me.tableProveedores = New ProveedoresDataTable()
        MyBase.Tables.Add(Me.tableProveedores)
        Me.tableParametros = New ParametrosDataTable()
        MyBase.Tables.Add(Me.tableParametros)
        Me.tableListaDePreciosCosto = New ListaDePreciosCostoDataTable()
        MyBase.Tables.Add(Me.tableListaDePreciosCosto)
        Me.tableProductos = New ProductosDataTable()
        MyBase.Tables.Add(Me.tableProductos)
        Me.tableVentas = New VentasDataTable()
        MyBase.Tables.Add(Me.tableVentas)
        Me.tableVentasProductos = New VentasProductosDataTable()
        MyBase.Tables.Add(Me.tableVentasProductos)
        Me.tableListadoDeStock = New ListadoDeStockDataTable()
        MyBase.Tables.Add(Me.tableListadoDeStock)
        Me.tableCompras = New ComprasDataTable()
        MyBase.Tables.Add(Me.tableCompras)
        Me.tableComprasProductos = New ComprasProductosDataTable()
        MyBase.Tables.Add(Me.tableComprasProductos)
        Me.tableMovimientosComprasProductos = New MovimientosComprasProductosDataTable()
        MyBase.Tables.Add(Me.tableMovimientosComprasProductos)
        Me.tableBancos = New BancosDataTable()
        MyBase.Tables.Add(Me.tableBancos)
        Me.tableCuentasDeCajas = New CuentasDeCajasDataTable()
        MyBase.Tables.Add(Me.tableCuentasDeCajas)
        Me.tableMovimientosDeCaja = New MovimientosDeCajaDataTable()
        MyBase.Tables.Add(Me.tableMovimientosDeCaja)
        Me.tableCuentasCorrientes = New CuentasCorrientesDataTable()
        MyBase.Tables.Add(Me.tableCuentasCorrientes)
        Me.tableCuentasCorrientesPagos = New CuentasCorrientesPagosDataTable()
        MyBase.Tables.Add(Me.tableCuentasCorrientesPagos)
        Me.tableSaldosCtaCteClientes = New SaldosCtaCteClientesDataTable()
        MyBase.Tables.Add(Me.tableSaldosCtaCteClientes)
        Me.tableSaldosCtaCteProveedores = New SaldosCtaCteProveedoresDataTable()
        MyBase.Tables.Add(Me.tableSaldosCtaCteProveedores)
        Me.tableCuentasCorrientesProvPagos = New CuentasCorrientesProvPagosDataTable()
        MyBase.Tables.Add(Me.tableCuentasCorrientesProvPagos)
        Me.tableCuentasCorrientesProv = New CuentasCorrientesProvDataTable()
        MyBase.Tables.Add(Me.tableCuentasCorrientesProv)
        Me.tableCheques = New ChequesDataTable()
        MyBase.Tables.Add(Me.tableCheques)
        Me.tableTopVentasProductos = New TopVentasProductosDataTable()
        MyBase.Tables.Add(Me.tableTopVentasProductos)
        Me.tableResumenAnualDeCaja = New ResumenAnualDeCajaDataTable()
        MyBase.Tables.Add(Me.tableResumenAnualDeCaja)
        Me.tableDepositos = New DepositosDataTable()
        MyBase.Tables.Add(Me.tableDepositos)
        Me.tableListasDePrecios = New ListasDePreciosDataTable()
        MyBase.Tables.Add(Me.tableListasDePrecios)
        Me.tableUnidadesDeMedidas = New UnidadesDeMedidasDataTable()
        MyBase.Tables.Add(Me.tableUnidadesDeMedidas)
        Me.tableInfKilosDetallePorProductos = New InfKilosDetallePorProductosDataTable()
        MyBase.Tables.Add(Me.tableInfKilosDetallePorProductos)
        Me.tableInfDetalleVentasPorVendedor = New InfDetalleVentasPorVendedorDataTable()
        MyBase.Tables.Add(Me.tableInfDetalleVentasPorVendedor)
        Me.tableInfKilosTotalesPorMarcas = New InfKilosTotalesPorMarcasDataTable()
        MyBase.Tables.Add(Me.tableInfKilosTotalesPorMarcas)
        Me.tableInfKilosTotalesPorVendedor = New InfKilosTotalesPorVendedorDataTable()
        MyBase.Tables.Add(Me.tableInfKilosTotalesPorVendedor)
        Me.tableInfTotalMarcasVentasPorVendedor = New InfTotalMarcasVentasPorVendedorDataTable()
        MyBase.Tables.Add(Me.tableInfTotalMarcasVentasPorVendedor)
        Me.tableInfTotalVentasPorVendedor = New InfTotalVentasPorVendedorDataTable()
        MyBase.Tables.Add(Me.tableInfTotalVentasPorVendedor)
        Me.tableDetallePagosAProveedores = New DetallePagosAProveedoresDataTable()
        MyBase.Tables.Add(Me.tableDetallePagosAProveedores)
        Me.tableDetalleRecibosAClientes = New DetalleRecibosAClientesDataTable()
        MyBase.Tables.Add(Me.tableDetalleRecibosAClientes)
        Me.tableUtilidadesPorCliente = New UtilidadesPorClienteDataTable()
        MyBase.Tables.Add(Me.tableUtilidadesPorCliente)
        Me.tableInfKilosTotalesPorClientes = New InfKilosTotalesPorClientesDataTable()
        MyBase.Tables.Add(Me.tableInfKilosTotalesPorClientes)
        Me.tableTransportistas = New TransportistasDataTable()
        MyBase.Tables.Add(Me.tableTransportistas)
        Me.tableInfVentasDetallePorProductos = New InfVentasDetallePorProductosDataTable()
        MyBase.Tables.Add(Me.tableInfVentasDetallePorProductos)
        Me.tableSubRubros = New SubRubrosDataTable()
        MyBase.Tables.Add(Me.tableSubRubros)
        Me.tableModelos = New ModelosDataTable()
        MyBase.Tables.Add(Me.tableModelos)
        Me.tableCuentasCorrientesDH = New CuentasCorrientesDHDataTable()
        MyBase.Tables.Add(Me.tableCuentasCorrientesDH)
        Me.tableCuentasCorrientesPagosDH = New CuentasCorrientesPagosDHDataTable()
        MyBase.Tables.Add(Me.tableCuentasCorrientesPagosDH)
        Me.tableCobranzasaRealizar = New CobranzasaRealizarDataTable()
        MyBase.Tables.Add(Me.tableCobranzasaRealizar)
        Me.tableVentasObservaciones = New VentasObservacionesDataTable()
        MyBase.Tables.Add(Me.tableVentasObservaciones)
        Me.tableEVentasProductos = New EVentasProductosDataTable()
        MyBase.Tables.Add(Me.tableEVentasProductos)
        Me.tableEVentasClientes = New EVentasClientesDataTable()
        MyBase.Tables.Add(Me.tableEVentasClientes)
        Me.relationFK_Clientes_Clientes = New Global.System.Data.DataRelation("FK_Clientes_Clientes", New Global.System.Data.DataColumn() {Me.tableClientes.TipoDocClienteColumn, Me.tableClientes.NroDocClienteColumn}, New Global.System.Data.DataColumn() {Me.tableClientes.TipoDocClienteGaranteColumn, Me.tableClientes.NroDocClienteGaranteColumn}, false)
        Me.Relations.Add(Me.relationFK_Clientes_Clientes)
        Me.relationFK_Clientes_Localidades = New Global.System.Data.DataRelation("FK_Clientes_Localidades", New Global.System.Data.DataColumn() {Me.tableLocalidades.IdLocalidadColumn}, New Global.System.Data.DataColumn() {Me.tableClientes.IdLocalidadColumn}, false)
        Me.Relations.Add(Me.relationFK_Clientes_Localidades)
        Me.relationFK_Productos_TiposDeProductos = New Global.System.Data.DataRelation("FK_Productos_TiposDeProductos", New Global.System.Data.DataColumn() {Me.tableRubros.IdRubroColumn}, New Global.System.Data.DataColumn() {Me.tableProductos.IdRubroColumn}, false)
        Me.Relations.Add(Me.relationFK_Productos_TiposDeProductos)
        Me.relationFK_Productos_Marcas = New Global.System.Data.DataRelation("FK_Productos_Marcas", New Global.System.Data.DataColumn() {Me.tableMarcas.IdMarcaColumn}, New Global.System.Data.DataColumn() {Me.tableProductos.IdMarcaColumn}, false)
        Me.Relations.Add(Me.relationFK_Productos_Marcas)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeClientes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLocalidades() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTareas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMarcas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRubros() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEmpleados() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCategorias() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeProveedores() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeParametros() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeListaDePreciosCosto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeProductos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVentas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVentasProductos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeListadoDeStock() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCompras() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeComprasProductos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMovimientosComprasProductos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBancos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCuentasDeCajas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMovimientosDeCaja() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCuentasCorrientes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCuentasCorrientesPagos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSaldosCtaCteClientes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSaldosCtaCteProveedores() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCuentasCorrientesProvPagos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCuentasCorrientesProv() As Boolean
        Return false
    End Function
End Class
