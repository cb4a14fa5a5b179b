'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSReportes"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    Private tableZonasGeograficas As ZonasGeograficasDataTable
    
    Private tableCajas As CajasDataTable
    
    Private tableBancos As BancosDataTable
    
    Private tableStock As StockDataTable
    
    Private tableCCClientes As CCClientesDataTable
    
    Private tableCCProv As CCProvDataTable
    
    Private tableVentas As VentasDataTable
    
    Private tableCompras As ComprasDataTable
    
    Private tableResumenPorComprobantes As ResumenPorComprobantesDataTable
    
    Private tableResumenPorCategoriaFiscal As ResumenPorCategoriaFiscalDataTable
    
    Private tableResumenPorRubro As ResumenPorRubroDataTable
    
    Private tableLibrosBancos As LibrosBancosDataTable
    
    Private tableInfCobranzasRealizadasV As InfCobranzasRealizadasVDataTable
    
    Private tableInfCobranzasRealizadasCC As InfCobranzasRealizadasCCDataTable
    
    Private tableInfVentasPorProductoCliente As InfVentasPorProductoClienteDataTable
    
    Private tableInfResumenMovimDeProductos As InfResumenMovimDeProductosDataTable
    
    Private tableConsultarMovimientosCaja As ConsultarMovimientosCajaDataTable
    
    Private tableInfKilosCompMensualPorCliente As InfKilosCompMensualPorClienteDataTable
    
    Private tableInfVentasPorSubRubroProducto As InfVentasPorSubRubroProductoDataTable
	    
	Private tableSueldosCategorias As SueldosCategoriasDataTable
	
	Private tablePosicionIVAVentas As PosicionIVAVentasDataTable
	
	Private tablePosicionIVACompras As PosicionIVAComprasDataTable
	
	Private tableInfKilosCompMarcasPorCliente As InfKilosCompMarcasPorClienteDataTable
	
	Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Public Sub New()
		MyBase.New
		Me.BeginInit
		Me.InitClass
		Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
		AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
		AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
		Me.EndInit
	End Sub
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context, false)
		If (Me.IsBinarySerialized(info, context) = true) Then
			Me.InitVars(false)
			Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
			AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
			AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
			Return
		End If
		Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
		If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
			Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
			ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
			If (Not (ds.Tables("ZonasGeograficas")) Is Nothing) Then
				MyBase.Tables.Add(New ZonasGeograficasDataTable(ds.Tables("ZonasGeograficas")))
			End If
			If (Not (ds.Tables("Cajas")) Is Nothing) Then
				MyBase.Tables.Add(New CajasDataTable(ds.Tables("Cajas")))
			End If
			If (Not (ds.Tables("Bancos")) Is Nothing) Then
				MyBase.Tables.Add(New BancosDataTable(ds.Tables("Bancos")))
			End If
			If (Not (ds.Tables("Stock")) Is Nothing) Then
				MyBase.Tables.Add(New StockDataTable(ds.Tables("Stock")))
			End If
			If (Not (ds.Tables("CCClientes")) Is Nothing) Then
				MyBase.Tables.Add(New CCClientesDataTable(ds.Tables("CCClientes")))
			End If
			If (Not (ds.Tables("CCProv")) Is Nothing) Then
				MyBase.Tables.Add(New CCProvDataTable(ds.Tables("CCProv")))
			End If
			If (Not (ds.Tables("Ventas")) Is Nothing) Then
				MyBase.Tables.Add(New VentasDataTable(ds.Tables("Ventas")))
			End If
			If (Not (ds.Tables("Compras")) Is Nothing) Then
				MyBase.Tables.Add(New ComprasDataTable(ds.Tables("Compras")))
			End If
			If (Not (ds.Tables("ResumenPorComprobantes")) Is Nothing) Then
				MyBase.Tables.Add(New ResumenPorComprobantesDataTable(ds.Tables("ResumenPorComprobantes")))
			End If
			If (Not (ds.Tables("ResumenPorCategoriaFiscal")) Is Nothing) Then
				MyBase.Tables.Add(New ResumenPorCategoriaFiscalDataTable(ds.Tables("ResumenPorCategoriaFiscal")))
			End If
			If (Not (ds.Tables("ResumenPorRubro")) Is Nothing) Then
				MyBase.Tables.Add(New ResumenPorRubroDataTable(ds.Tables("ResumenPorRubro")))
			End If
			If (Not (ds.Tables("LibrosBancos")) Is Nothing) Then
				MyBase.Tables.Add(New LibrosBancosDataTable(ds.Tables("LibrosBancos")))
			End If
			If (Not (ds.Tables("InfCobranzasRealizadasV")) Is Nothing) Then
				MyBase.Tables.Add(New InfCobranzasRealizadasVDataTable(ds.Tables("InfCobranzasRealizadasV")))
			End If
			If (Not (ds.Tables("InfCobranzasRealizadasCC")) Is Nothing) Then
				MyBase.Tables.Add(New InfCobranzasRealizadasCCDataTable(ds.Tables("InfCobranzasRealizadasCC")))
			End If
			If (Not (ds.Tables("InfVentasPorProductoCliente")) Is Nothing) Then
				MyBase.Tables.Add(New InfVentasPorProductoClienteDataTable(ds.Tables("InfVentasPorProductoCliente")))
			End If
			If (Not (ds.Tables("InfResumenMovimDeProductos")) Is Nothing) Then
				MyBase.Tables.Add(New InfResumenMovimDeProductosDataTable(ds.Tables("InfResumenMovimDeProductos")))
			End If
			If (Not (ds.Tables("ConsultarMovimientosCaja")) Is Nothing) Then
				MyBase.Tables.Add(New ConsultarMovimientosCajaDataTable(ds.Tables("ConsultarMovimientosCaja")))
			End If
			If (Not (ds.Tables("InfKilosCompMensualPorCliente")) Is Nothing) Then
				MyBase.Tables.Add(New InfKilosCompMensualPorClienteDataTable(ds.Tables("InfKilosCompMensualPorCliente")))
			End If
			If (Not (ds.Tables("InfVentasPorSubRubroProducto")) Is Nothing) Then
				MyBase.Tables.Add(New InfVentasPorSubRubroProductoDataTable(ds.Tables("InfVentasPorSubRubroProducto")))
			End If
			If (Not (ds.Tables("SueldosCategorias")) Is Nothing) Then
				MyBase.Tables.Add(New SueldosCategoriasDataTable(ds.Tables("SueldosCategorias")))
			End If
			If (Not (ds.Tables("PosicionIVAVentas")) Is Nothing) Then
				MyBase.Tables.Add(New PosicionIVAVentasDataTable(ds.Tables("PosicionIVAVentas")))
			End If
			If (Not (ds.Tables("PosicionIVACompras")) Is Nothing) Then
				MyBase.Tables.Add(New PosicionIVAComprasDataTable(ds.Tables("PosicionIVACompras")))
			End If
			If (Not (ds.Tables("InfKilosCompMarcasPorCliente")) Is Nothing) Then
				MyBase.Tables.Add(New InfKilosCompMarcasPorClienteDataTable(ds.Tables("InfKilosCompMarcasPorCliente")))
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
			Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
		End If
		Me.GetSerializationData(info, context)
		Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
		AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
		AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
	End Sub
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property ZonasGeograficas() As ZonasGeograficasDataTable
		Get
			Return Me.tableZonasGeograficas
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property Cajas() As CajasDataTable
		Get
			Return Me.tableCajas
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property Bancos() As BancosDataTable
		Get
			Return Me.tableBancos
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property Stock() As StockDataTable
		Get
			Return Me.tableStock
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property CCClientes() As CCClientesDataTable
		Get
			Return Me.tableCCClientes
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property CCProv() As CCProvDataTable
		Get
			Return Me.tableCCProv
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property Ventas() As VentasDataTable
		Get
			Return Me.tableVentas
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property Compras() As ComprasDataTable
		Get
			Return Me.tableCompras
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property ResumenPorComprobantes() As ResumenPorComprobantesDataTable
		Get
			Return Me.tableResumenPorComprobantes
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property ResumenPorCategoriaFiscal() As ResumenPorCategoriaFiscalDataTable
		Get
			Return Me.tableResumenPorCategoriaFiscal
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property ResumenPorRubro() As ResumenPorRubroDataTable
		Get
			Return Me.tableResumenPorRubro
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property LibrosBancos() As LibrosBancosDataTable
		Get
			Return Me.tableLibrosBancos
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property InfCobranzasRealizadasV() As InfCobranzasRealizadasVDataTable
		Get
			Return Me.tableInfCobranzasRealizadasV
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property InfCobranzasRealizadasCC() As InfCobranzasRealizadasCCDataTable
		Get
			Return Me.tableInfCobranzasRealizadasCC
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property InfVentasPorProductoCliente() As InfVentasPorProductoClienteDataTable
		Get
			Return Me.tableInfVentasPorProductoCliente
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property InfResumenMovimDeProductos() As InfResumenMovimDeProductosDataTable
		Get
			Return Me.tableInfResumenMovimDeProductos
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property ConsultarMovimientosCaja() As ConsultarMovimientosCajaDataTable
		Get
			Return Me.tableConsultarMovimientosCaja
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property InfKilosCompMensualPorCliente() As InfKilosCompMensualPorClienteDataTable
		Get
			Return Me.tableInfKilosCompMensualPorCliente
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property InfVentasPorSubRubroProducto() As InfVentasPorSubRubroProductoDataTable
		Get
			Return Me.tableInfVentasPorSubRubroProducto
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property SueldosCategorias() As SueldosCategoriasDataTable
		Get
			Return Me.tableSueldosCategorias
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property PosicionIVAVentas() As PosicionIVAVentasDataTable
		Get
			Return Me.tablePosicionIVAVentas
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property PosicionIVACompras() As PosicionIVAComprasDataTable
		Get
			Return Me.tablePosicionIVACompras
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.Browsable(false),  _
	 Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property InfKilosCompMarcasPorCliente() As InfKilosCompMarcasPorClienteDataTable
		Get
			Return Me.tableInfKilosCompMarcasPorCliente
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.BrowsableAttribute(true),  _
	 Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
	Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
		Get
			Return Me._schemaSerializationMode
		End Get
		Set
			Me._schemaSerializationMode = value
		End Set
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
		Get
			Return MyBase.Tables
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
		Get
			Return MyBase.Relations
		End Get
	End Property
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Protected Overrides Sub InitializeDerivedDataSet()
		Me.BeginInit
		Me.InitClass
		Me.EndInit
	End Sub
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Public Overrides Function Clone() As Global.System.Data.DataSet
		Dim cln As DSReportes = CType(MyBase.Clone,DSReportes)
		cln.InitVars
		cln.SchemaSerializationMode = Me.SchemaSerializationMode
		Return cln
	End Function
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Protected Overrides Function ShouldSerializeTables() As Boolean
		Return false
	End Function
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Protected Overrides Function ShouldSerializeRelations() As Boolean
		Return false
	End Function
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
		If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
			Me.Reset
			Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
			ds.ReadXml(reader)
			If (Not (ds.Tables("ZonasGeograficas")) Is Nothing) Then
				MyBase.Tables.Add(New ZonasGeograficasDataTable(ds.Tables("ZonasGeograficas")))
			End If
			If (Not (ds.Tables("Cajas")) Is Nothing) Then
				MyBase.Tables.Add(New CajasDataTable(ds.Tables("Cajas")))
			End If
			If (Not (ds.Tables("Bancos")) Is Nothing) Then
				MyBase.Tables.Add(New BancosDataTable(ds.Tables("Bancos")))
			End If
			If (Not (ds.Tables("Stock")) Is Nothing) Then
				MyBase.Tables.Add(New StockDataTable(ds.Tables("Stock")))
			End If
			If (Not (ds.Tables("CCClientes")) Is Nothing) Then
				MyBase.Tables.Add(New CCClientesDataTable(ds.Tables("CCClientes")))
			End If
			If (Not (ds.Tables("CCProv")) Is Nothing) Then
				MyBase.Tables.Add(New CCProvDataTable(ds.Tables("CCProv")))
			End If
			If (Not (ds.Tables("Ventas")) Is Nothing) Then
				MyBase.Tables.Add(New VentasDataTable(ds.Tables("Ventas")))
			End If
			If (Not (ds.Tables("Compras")) Is Nothing) Then
				MyBase.Tables.Add(New ComprasDataTable(ds.Tables("Compras")))
			End If
			If (Not (ds.Tables("ResumenPorComprobantes")) Is Nothing) Then
				MyBase.Tables.Add(New ResumenPorComprobantesDataTable(ds.Tables("ResumenPorComprobantes")))
			End If
			If (Not (ds.Tables("ResumenPorCategoriaFiscal")) Is Nothing) Then
				MyBase.Tables.Add(New ResumenPorCategoriaFiscalDataTable(ds.Tables("ResumenPorCategoriaFiscal")))
			End If
			If (Not (ds.Tables("ResumenPorRubro")) Is Nothing) Then
				MyBase.Tables.Add(New ResumenPorRubroDataTable(ds.Tables("ResumenPorRubro")))
			End If
			If (Not (ds.Tables("LibrosBancos")) Is Nothing) Then
				MyBase.Tables.Add(New LibrosBancosDataTable(ds.Tables("LibrosBancos")))
			End If
			If (Not (ds.Tables("InfCobranzasRealizadasV")) Is Nothing) Then
				MyBase.Tables.Add(New InfCobranzasRealizadasVDataTable(ds.Tables("InfCobranzasRealizadasV")))
			End If
			If (Not (ds.Tables("InfCobranzasRealizadasCC")) Is Nothing) Then
				MyBase.Tables.Add(New InfCobranzasRealizadasCCDataTable(ds.Tables("InfCobranzasRealizadasCC")))
			End If
			If (Not (ds.Tables("InfVentasPorProductoCliente")) Is Nothing) Then
				MyBase.Tables.Add(New InfVentasPorProductoClienteDataTable(ds.Tables("InfVentasPorProductoCliente")))
			End If
			If (Not (ds.Tables("InfResumenMovimDeProductos")) Is Nothing) Then
				MyBase.Tables.Add(New InfResumenMovimDeProductosDataTable(ds.Tables("InfResumenMovimDeProductos")))
			End If
			If (Not (ds.Tables("ConsultarMovimientosCaja")) Is Nothing) Then
				MyBase.Tables.Add(New ConsultarMovimientosCajaDataTable(ds.Tables("ConsultarMovimientosCaja")))
			End If
			If (Not (ds.Tables("InfKilosCompMensualPorCliente")) Is Nothing) Then
				MyBase.Tables.Add(New InfKilosCompMensualPorClienteDataTable(ds.Tables("InfKilosCompMensualPorCliente")))
			End If
			If (Not (ds.Tables("InfVentasPorSubRubroProducto")) Is Nothing) Then
				MyBase.Tables.Add(New InfVentasPorSubRubroProductoDataTable(ds.Tables("InfVentasPorSubRubroProducto")))
			End If
			If (Not (ds.Tables("SueldosCategorias")) Is Nothing) Then
				MyBase.Tables.Add(New SueldosCategoriasDataTable(ds.Tables("SueldosCategorias")))
			End If
			If (Not (ds.Tables("PosicionIVAVentas")) Is Nothing) Then
				MyBase.Tables.Add(New PosicionIVAVentasDataTable(ds.Tables("PosicionIVAVentas")))
			End If
			If (Not (ds.Tables("PosicionIVACompras")) Is Nothing) Then
				MyBase.Tables.Add(New PosicionIVAComprasDataTable(ds.Tables("PosicionIVACompras")))
			End If
			If (Not (ds.Tables("InfKilosCompMarcasPorCliente")) Is Nothing) Then
				MyBase.Tables.Add(New InfKilosCompMarcasPorClienteDataTable(ds.Tables("InfKilosCompMarcasPorCliente")))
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
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
		Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
		Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
		stream.Position = 0
		Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
	End Function
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Friend Overloads Sub InitVars()
		Me.InitVars(true)
	End Sub
	
End Class
