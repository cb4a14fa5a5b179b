Partial Public Class SistemaDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CuentasCorrientesProv() As CuentasCorrientesProvDataTable
        Get
            Return Me.tableCuentasCorrientesProv
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cheques() As ChequesDataTable
        Get
            Return Me.tableCheques
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TopVentasProductos() As TopVentasProductosDataTable
        Get
            Return Me.tableTopVentasProductos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResumenAnualDeCaja() As ResumenAnualDeCajaDataTable
        Get
            Return Me.tableResumenAnualDeCaja
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Depositos() As DepositosDataTable
        Get
            Return Me.tableDepositos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListasDePrecios() As ListasDePreciosDataTable
        Get
            Return Me.tableListasDePrecios
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UnidadesDeMedidas() As UnidadesDeMedidasDataTable
        Get
            Return Me.tableUnidadesDeMedidas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InfKilosDetallePorProductos() As InfKilosDetallePorProductosDataTable
        Get
            Return Me.tableInfKilosDetallePorProductos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InfDetalleVentasPorVendedor() As InfDetalleVentasPorVendedorDataTable
        Get
            Return Me.tableInfDetalleVentasPorVendedor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InfKilosTotalesPorMarcas() As InfKilosTotalesPorMarcasDataTable
        Get
            Return Me.tableInfKilosTotalesPorMarcas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InfKilosTotalesPorVendedor() As InfKilosTotalesPorVendedorDataTable
        Get
            Return Me.tableInfKilosTotalesPorVendedor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InfTotalMarcasVentasPorVendedor() As InfTotalMarcasVentasPorVendedorDataTable
        Get
            Return Me.tableInfTotalMarcasVentasPorVendedor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InfTotalVentasPorVendedor() As InfTotalVentasPorVendedorDataTable
        Get
            Return Me.tableInfTotalVentasPorVendedor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DetallePagosAProveedores() As DetallePagosAProveedoresDataTable
        Get
            Return Me.tableDetallePagosAProveedores
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DetalleRecibosAClientes() As DetalleRecibosAClientesDataTable
        Get
            Return Me.tableDetalleRecibosAClientes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UtilidadesPorCliente() As UtilidadesPorClienteDataTable
        Get
            Return Me.tableUtilidadesPorCliente
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InfKilosTotalesPorClientes() As InfKilosTotalesPorClientesDataTable
        Get
            Return Me.tableInfKilosTotalesPorClientes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Transportistas() As TransportistasDataTable
        Get
            Return Me.tableTransportistas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InfVentasDetallePorProductos() As InfVentasDetallePorProductosDataTable
        Get
            Return Me.tableInfVentasDetallePorProductos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SubRubros() As SubRubrosDataTable
        Get
            Return Me.tableSubRubros
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Modelos() As ModelosDataTable
        Get
            Return Me.tableModelos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CuentasCorrientesDH() As CuentasCorrientesDHDataTable
        Get
            Return Me.tableCuentasCorrientesDH
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CuentasCorrientesPagosDH() As CuentasCorrientesPagosDHDataTable
        Get
            Return Me.tableCuentasCorrientesPagosDH
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CobranzasaRealizar() As CobranzasaRealizarDataTable
        Get
            Return Me.tableCobranzasaRealizar
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VentasObservaciones() As VentasObservacionesDataTable
        Get
            Return Me.tableVentasObservaciones
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EVentasProductos() As EVentasProductosDataTable
        Get
            Return Me.tableEVentasProductos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EVentasClientes() As EVentasClientesDataTable
        Get
            Return Me.tableEVentasClientes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As SistemaDataSet = CType(MyBase.Clone,SistemaDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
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
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
