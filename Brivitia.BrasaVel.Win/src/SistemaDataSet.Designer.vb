Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("SistemaDataSet"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class SistemaDataSet
    Inherits Global.System.Data.DataSet

    Private tableClientes As ClientesDataTable

    Private tableLocalidades As LocalidadesDataTable

    Private tableTareas As TareasDataTable

    Private tableMarcas As MarcasDataTable

    Private tableRubros As RubrosDataTable

    Private tableEmpleados As EmpleadosDataTable

    Private tableCategorias As CategoriasDataTable

    Private tableProveedores As ProveedoresDataTable

    Private tableParametros As ParametrosDataTable

    Private tableListaDePreciosCosto As ListaDePreciosCostoDataTable

    Private tableProductos As ProductosDataTable

    Private tableVentas As VentasDataTable

    Private tableVentasProductos As VentasProductosDataTable

    Private tableListadoDeStock As ListadoDeStockDataTable

    Private tableCompras As ComprasDataTable

    Private tableComprasProductos As ComprasProductosDataTable

    Private tableMovimientosComprasProductos As MovimientosComprasProductosDataTable

    Private tableBancos As BancosDataTable

    Private tableCuentasDeCajas As CuentasDeCajasDataTable

    Private tableMovimientosDeCaja As MovimientosDeCajaDataTable

    Private tableCuentasCorrientes As CuentasCorrientesDataTable

    Private tableCuentasCorrientesPagos As CuentasCorrientesPagosDataTable

    Private tableSaldosCtaCteClientes As SaldosCtaCteClientesDataTable

    Private tableSaldosCtaCteProveedores As SaldosCtaCteProveedoresDataTable

    Private tableCuentasCorrientesProvPagos As CuentasCorrientesProvPagosDataTable

    Private tableCuentasCorrientesProv As CuentasCorrientesProvDataTable

    Private tableCheques As ChequesDataTable

    Private tableTopVentasProductos As TopVentasProductosDataTable

    Private tableResumenAnualDeCaja As ResumenAnualDeCajaDataTable

    Private tableDepositos As DepositosDataTable

    Private tableListasDePrecios As ListasDePreciosDataTable

    Private tableUnidadesDeMedidas As UnidadesDeMedidasDataTable

    Private tableInfKilosDetallePorProductos As InfKilosDetallePorProductosDataTable

    Private tableInfDetalleVentasPorVendedor As InfDetalleVentasPorVendedorDataTable

    Private tableInfKilosTotalesPorMarcas As InfKilosTotalesPorMarcasDataTable

    Private tableInfKilosTotalesPorVendedor As InfKilosTotalesPorVendedorDataTable

    Private tableInfTotalMarcasVentasPorVendedor As InfTotalMarcasVentasPorVendedorDataTable

    Private tableInfTotalVentasPorVendedor As InfTotalVentasPorVendedorDataTable

    Private tableDetallePagosAProveedores As DetallePagosAProveedoresDataTable

    Private tableDetalleRecibosAClientes As DetalleRecibosAClientesDataTable

    Private tableUtilidadesPorCliente As UtilidadesPorClienteDataTable

    Private tableInfKilosTotalesPorClientes As InfKilosTotalesPorClientesDataTable

    Private tableTransportistas As TransportistasDataTable

    Private tableInfVentasDetallePorProductos As InfVentasDetallePorProductosDataTable

    Private tableSubRubros As SubRubrosDataTable

    Private tableModelos As ModelosDataTable

    Private tableCuentasCorrientesDH As CuentasCorrientesDHDataTable

    Private tableCuentasCorrientesPagosDH As CuentasCorrientesPagosDHDataTable

    Private tableCobranzasaRealizar As CobranzasaRealizarDataTable

    Private tableVentasObservaciones As VentasObservacionesDataTable

    Private tableEVentasProductos As EVentasProductosDataTable

    Private tableEVentasClientes As EVentasClientesDataTable

    Private relationFK_Clientes_Clientes As Global.System.Data.DataRelation

    Private relationFK_Clientes_Localidades As Global.System.Data.DataRelation

    Private relationFK_Productos_TiposDeProductos As Global.System.Data.DataRelation

    Private relationFK_Productos_Marcas As Global.System.Data.DataRelation

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Clientes")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesDataTable(ds.Tables("Clientes")))
            End If
            If (Not (ds.Tables("Localidades")) Is Nothing) Then
                MyBase.Tables.Add(New LocalidadesDataTable(ds.Tables("Localidades")))
            End If
            If (Not (ds.Tables("Tareas")) Is Nothing) Then
                MyBase.Tables.Add(New TareasDataTable(ds.Tables("Tareas")))
            End If
            If (Not (ds.Tables("Marcas")) Is Nothing) Then
                MyBase.Tables.Add(New MarcasDataTable(ds.Tables("Marcas")))
            End If
            If (Not (ds.Tables("Rubros")) Is Nothing) Then
                MyBase.Tables.Add(New RubrosDataTable(ds.Tables("Rubros")))
            End If
            If (Not (ds.Tables("Empleados")) Is Nothing) Then
                MyBase.Tables.Add(New EmpleadosDataTable(ds.Tables("Empleados")))
            End If
            If (Not (ds.Tables("Categorias")) Is Nothing) Then
                MyBase.Tables.Add(New CategoriasDataTable(ds.Tables("Categorias")))
            End If
            If (Not (ds.Tables("Proveedores")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresDataTable(ds.Tables("Proveedores")))
            End If
            If (Not (ds.Tables("Parametros")) Is Nothing) Then
                MyBase.Tables.Add(New ParametrosDataTable(ds.Tables("Parametros")))
            End If
            If (Not (ds.Tables("ListaDePreciosCosto")) Is Nothing) Then
                MyBase.Tables.Add(New ListaDePreciosCostoDataTable(ds.Tables("ListaDePreciosCosto")))
            End If
            If (Not (ds.Tables("Productos")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosDataTable(ds.Tables("Productos")))
            End If
            If (Not (ds.Tables("Ventas")) Is Nothing) Then
                MyBase.Tables.Add(New VentasDataTable(ds.Tables("Ventas")))
            End If
            If (Not (ds.Tables("VentasProductos")) Is Nothing) Then
                MyBase.Tables.Add(New VentasProductosDataTable(ds.Tables("VentasProductos")))
            End If
            If (Not (ds.Tables("ListadoDeStock")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoDeStockDataTable(ds.Tables("ListadoDeStock")))
            End If
            If (Not (ds.Tables("Compras")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasDataTable(ds.Tables("Compras")))
            End If
            If (Not (ds.Tables("ComprasProductos")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasProductosDataTable(ds.Tables("ComprasProductos")))
            End If
            If (Not (ds.Tables("MovimientosComprasProductos")) Is Nothing) Then
                MyBase.Tables.Add(New MovimientosComprasProductosDataTable(ds.Tables("MovimientosComprasProductos")))
            End If
            If (Not (ds.Tables("Bancos")) Is Nothing) Then
                MyBase.Tables.Add(New BancosDataTable(ds.Tables("Bancos")))
            End If
            If (Not (ds.Tables("CuentasDeCajas")) Is Nothing) Then
                MyBase.Tables.Add(New CuentasDeCajasDataTable(ds.Tables("CuentasDeCajas")))
            End If
            If (Not (ds.Tables("MovimientosDeCaja")) Is Nothing) Then
                MyBase.Tables.Add(New MovimientosDeCajaDataTable(ds.Tables("MovimientosDeCaja")))
            End If
            If (Not (ds.Tables("CuentasCorrientes")) Is Nothing) Then
                MyBase.Tables.Add(New CuentasCorrientesDataTable(ds.Tables("CuentasCorrientes")))
            End If
            If (Not (ds.Tables("CuentasCorrientesPagos")) Is Nothing) Then
                MyBase.Tables.Add(New CuentasCorrientesPagosDataTable(ds.Tables("CuentasCorrientesPagos")))
            End If
            If (Not (ds.Tables("SaldosCtaCteClientes")) Is Nothing) Then
                MyBase.Tables.Add(New SaldosCtaCteClientesDataTable(ds.Tables("SaldosCtaCteClientes")))
            End If
            If (Not (ds.Tables("SaldosCtaCteProveedores")) Is Nothing) Then
                MyBase.Tables.Add(New SaldosCtaCteProveedoresDataTable(ds.Tables("SaldosCtaCteProveedores")))
            End If
            If (Not (ds.Tables("CuentasCorrientesProvPagos")) Is Nothing) Then
                MyBase.Tables.Add(New CuentasCorrientesProvPagosDataTable(ds.Tables("CuentasCorrientesProvPagos")))
            End If
            If (Not (ds.Tables("CuentasCorrientesProv")) Is Nothing) Then
                MyBase.Tables.Add(New CuentasCorrientesProvDataTable(ds.Tables("CuentasCorrientesProv")))
            End If
            If (Not (ds.Tables("Cheques")) Is Nothing) Then
                MyBase.Tables.Add(New ChequesDataTable(ds.Tables("Cheques")))
            End If
            If (Not (ds.Tables("TopVentasProductos")) Is Nothing) Then
                MyBase.Tables.Add(New TopVentasProductosDataTable(ds.Tables("TopVentasProductos")))
            End If
            If (Not (ds.Tables("ResumenAnualDeCaja")) Is Nothing) Then
                MyBase.Tables.Add(New ResumenAnualDeCajaDataTable(ds.Tables("ResumenAnualDeCaja")))
            End If
            If (Not (ds.Tables("Depositos")) Is Nothing) Then
                MyBase.Tables.Add(New DepositosDataTable(ds.Tables("Depositos")))
            End If
            If (Not (ds.Tables("ListasDePrecios")) Is Nothing) Then
                MyBase.Tables.Add(New ListasDePreciosDataTable(ds.Tables("ListasDePrecios")))
            End If
            If (Not (ds.Tables("UnidadesDeMedidas")) Is Nothing) Then
                MyBase.Tables.Add(New UnidadesDeMedidasDataTable(ds.Tables("UnidadesDeMedidas")))
            End If
            If (Not (ds.Tables("InfKilosDetallePorProductos")) Is Nothing) Then
                MyBase.Tables.Add(New InfKilosDetallePorProductosDataTable(ds.Tables("InfKilosDetallePorProductos")))
            End If
            If (Not (ds.Tables("InfDetalleVentasPorVendedor")) Is Nothing) Then
                MyBase.Tables.Add(New InfDetalleVentasPorVendedorDataTable(ds.Tables("InfDetalleVentasPorVendedor")))
            End If
            If (Not (ds.Tables("InfKilosTotalesPorMarcas")) Is Nothing) Then
                MyBase.Tables.Add(New InfKilosTotalesPorMarcasDataTable(ds.Tables("InfKilosTotalesPorMarcas")))
            End If
            If (Not (ds.Tables("InfKilosTotalesPorVendedor")) Is Nothing) Then
                MyBase.Tables.Add(New InfKilosTotalesPorVendedorDataTable(ds.Tables("InfKilosTotalesPorVendedor")))
            End If
            If (Not (ds.Tables("InfTotalMarcasVentasPorVendedor")) Is Nothing) Then
                MyBase.Tables.Add(New InfTotalMarcasVentasPorVendedorDataTable(ds.Tables("InfTotalMarcasVentasPorVendedor")))
            End If
            If (Not (ds.Tables("InfTotalVentasPorVendedor")) Is Nothing) Then
                MyBase.Tables.Add(New InfTotalVentasPorVendedorDataTable(ds.Tables("InfTotalVentasPorVendedor")))
            End If
            If (Not (ds.Tables("DetallePagosAProveedores")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePagosAProveedoresDataTable(ds.Tables("DetallePagosAProveedores")))
            End If
            If (Not (ds.Tables("DetalleRecibosAClientes")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleRecibosAClientesDataTable(ds.Tables("DetalleRecibosAClientes")))
            End If
            If (Not (ds.Tables("UtilidadesPorCliente")) Is Nothing) Then
                MyBase.Tables.Add(New UtilidadesPorClienteDataTable(ds.Tables("UtilidadesPorCliente")))
            End If
            If (Not (ds.Tables("InfKilosTotalesPorClientes")) Is Nothing) Then
                MyBase.Tables.Add(New InfKilosTotalesPorClientesDataTable(ds.Tables("InfKilosTotalesPorClientes")))
            End If
            If (Not (ds.Tables("Transportistas")) Is Nothing) Then
                MyBase.Tables.Add(New TransportistasDataTable(ds.Tables("Transportistas")))
            End If
            If (Not (ds.Tables("InfVentasDetallePorProductos")) Is Nothing) Then
                MyBase.Tables.Add(New InfVentasDetallePorProductosDataTable(ds.Tables("InfVentasDetallePorProductos")))
            End If
            If (Not (ds.Tables("SubRubros")) Is Nothing) Then
                MyBase.Tables.Add(New SubRubrosDataTable(ds.Tables("SubRubros")))
            End If
            If (Not (ds.Tables("Modelos")) Is Nothing) Then
                MyBase.Tables.Add(New ModelosDataTable(ds.Tables("Modelos")))
            End If
            If (Not (ds.Tables("CuentasCorrientesDH")) Is Nothing) Then
                MyBase.Tables.Add(New CuentasCorrientesDHDataTable(ds.Tables("CuentasCorrientesDH")))
            End If
            If (Not (ds.Tables("CuentasCorrientesPagosDH")) Is Nothing) Then
                MyBase.Tables.Add(New CuentasCorrientesPagosDHDataTable(ds.Tables("CuentasCorrientesPagosDH")))
            End If
            If (Not (ds.Tables("CobranzasaRealizar")) Is Nothing) Then
                MyBase.Tables.Add(New CobranzasaRealizarDataTable(ds.Tables("CobranzasaRealizar")))
            End If
            If (Not (ds.Tables("VentasObservaciones")) Is Nothing) Then
                MyBase.Tables.Add(New VentasObservacionesDataTable(ds.Tables("VentasObservaciones")))
            End If
            If (Not (ds.Tables("EVentasProductos")) Is Nothing) Then
                MyBase.Tables.Add(New EVentasProductosDataTable(ds.Tables("EVentasProductos")))
            End If
            If (Not (ds.Tables("EVentasClientes")) Is Nothing) Then
                MyBase.Tables.Add(New EVentasClientesDataTable(ds.Tables("EVentasClientes")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Clientes() As ClientesDataTable
        Get
            Return Me.tableClientes
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Localidades() As LocalidadesDataTable
        Get
            Return Me.tableLocalidades
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Tareas() As TareasDataTable
        Get
            Return Me.tableTareas
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Marcas() As MarcasDataTable
        Get
            Return Me.tableMarcas
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Rubros() As RubrosDataTable
        Get
            Return Me.tableRubros
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Empleados() As EmpleadosDataTable
        Get
            Return Me.tableEmpleados
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Categorias() As CategoriasDataTable
        Get
            Return Me.tableCategorias
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Proveedores() As ProveedoresDataTable
        Get
            Return Me.tableProveedores
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Parametros() As ParametrosDataTable
        Get
            Return Me.tableParametros
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ListaDePreciosCosto() As ListaDePreciosCostoDataTable
        Get
            Return Me.tableListaDePreciosCosto
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Productos() As ProductosDataTable
        Get
            Return Me.tableProductos
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Ventas() As VentasDataTable
        Get
            Return Me.tableVentas
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property VentasProductos() As VentasProductosDataTable
        Get
            Return Me.tableVentasProductos
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ListadoDeStock() As ListadoDeStockDataTable
        Get
            Return Me.tableListadoDeStock
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Compras() As ComprasDataTable
        Get
            Return Me.tableCompras
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ComprasProductos() As ComprasProductosDataTable
        Get
            Return Me.tableComprasProductos
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property MovimientosComprasProductos() As MovimientosComprasProductosDataTable
        Get
            Return Me.tableMovimientosComprasProductos
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Bancos() As BancosDataTable
        Get
            Return Me.tableBancos
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property CuentasDeCajas() As CuentasDeCajasDataTable
        Get
            Return Me.tableCuentasDeCajas
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property MovimientosDeCaja() As MovimientosDeCajaDataTable
        Get
            Return Me.tableMovimientosDeCaja
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property CuentasCorrientes() As CuentasCorrientesDataTable
        Get
            Return Me.tableCuentasCorrientes
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property CuentasCorrientesPagos() As CuentasCorrientesPagosDataTable
        Get
            Return Me.tableCuentasCorrientesPagos
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SaldosCtaCteClientes() As SaldosCtaCteClientesDataTable
        Get
            Return Me.tableSaldosCtaCteClientes
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SaldosCtaCteProveedores() As SaldosCtaCteProveedoresDataTable
        Get
            Return Me.tableSaldosCtaCteProveedores
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property CuentasCorrientesProvPagos() As CuentasCorrientesProvPagosDataTable
        Get
            Return Me.tableCuentasCorrientesProvPagos
        End Get
    End Property

End Class
