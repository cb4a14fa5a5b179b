Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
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
            If (Not (ds.Tables("ProductosListasPrecios")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosListasPreciosDataTable(ds.Tables("ProductosListasPrecios")))
            End If
            If (Not (ds.Tables("InfStockValorizado")) Is Nothing) Then
                MyBase.Tables.Add(New InfStockValorizadoDataTable(ds.Tables("InfStockValorizado")))
            End If
            If (Not (ds.Tables("Cheques")) Is Nothing) Then
                MyBase.Tables.Add(New ChequesDataTable(ds.Tables("Cheques")))
            End If
            If (Not (ds.Tables("ResumenPorRubroProducto")) Is Nothing) Then
                MyBase.Tables.Add(New ResumenPorRubroProductoDataTable(ds.Tables("ResumenPorRubroProducto")))
            End If
            If (Not (ds.Tables("dtPedido")) Is Nothing) Then
                MyBase.Tables.Add(New dtPedidoDataTable(ds.Tables("dtPedido")))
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
        Me.InitVars(True)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableZonasGeograficas = CType(MyBase.Tables("ZonasGeograficas"),ZonasGeograficasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZonasGeograficas) Is Nothing) Then
                Me.tableZonasGeograficas.InitVars
            End If
        End If
        Me.tableCajas = CType(MyBase.Tables("Cajas"),CajasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCajas) Is Nothing) Then
                Me.tableCajas.InitVars
            End If
        End If
        Me.tableBancos = CType(MyBase.Tables("Bancos"),BancosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBancos) Is Nothing) Then
                Me.tableBancos.InitVars
            End If
        End If
        Me.tableStock = CType(MyBase.Tables("Stock"),StockDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStock) Is Nothing) Then
                Me.tableStock.InitVars
            End If
        End If
        Me.tableCCClientes = CType(MyBase.Tables("CCClientes"),CCClientesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCClientes) Is Nothing) Then
                Me.tableCCClientes.InitVars
            End If
        End If
        Me.tableCCProv = CType(MyBase.Tables("CCProv"),CCProvDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCProv) Is Nothing) Then
                Me.tableCCProv.InitVars
            End If
        End If
        Me.tableVentas = CType(MyBase.Tables("Ventas"),VentasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVentas) Is Nothing) Then
                Me.tableVentas.InitVars
            End If
        End If
        Me.tableCompras = CType(MyBase.Tables("Compras"),ComprasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCompras) Is Nothing) Then
                Me.tableCompras.InitVars
            End If
        End If
        Me.tableResumenPorComprobantes = CType(MyBase.Tables("ResumenPorComprobantes"),ResumenPorComprobantesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenPorComprobantes) Is Nothing) Then
                Me.tableResumenPorComprobantes.InitVars
            End If
        End If
        Me.tableResumenPorCategoriaFiscal = CType(MyBase.Tables("ResumenPorCategoriaFiscal"),ResumenPorCategoriaFiscalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenPorCategoriaFiscal) Is Nothing) Then
                Me.tableResumenPorCategoriaFiscal.InitVars
            End If
        End If
        Me.tableResumenPorRubro = CType(MyBase.Tables("ResumenPorRubro"),ResumenPorRubroDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenPorRubro) Is Nothing) Then
                Me.tableResumenPorRubro.InitVars
            End If
        End If
        Me.tableLibrosBancos = CType(MyBase.Tables("LibrosBancos"),LibrosBancosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLibrosBancos) Is Nothing) Then
                Me.tableLibrosBancos.InitVars
            End If
        End If
        Me.tableInfCobranzasRealizadasV = CType(MyBase.Tables("InfCobranzasRealizadasV"),InfCobranzasRealizadasVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfCobranzasRealizadasV) Is Nothing) Then
                Me.tableInfCobranzasRealizadasV.InitVars
            End If
        End If
        Me.tableInfCobranzasRealizadasCC = CType(MyBase.Tables("InfCobranzasRealizadasCC"),InfCobranzasRealizadasCCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfCobranzasRealizadasCC) Is Nothing) Then
                Me.tableInfCobranzasRealizadasCC.InitVars
            End If
        End If
        Me.tableInfVentasPorProductoCliente = CType(MyBase.Tables("InfVentasPorProductoCliente"),InfVentasPorProductoClienteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfVentasPorProductoCliente) Is Nothing) Then
                Me.tableInfVentasPorProductoCliente.InitVars
            End If
        End If
        Me.tableInfResumenMovimDeProductos = CType(MyBase.Tables("InfResumenMovimDeProductos"),InfResumenMovimDeProductosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfResumenMovimDeProductos) Is Nothing) Then
                Me.tableInfResumenMovimDeProductos.InitVars
            End If
        End If
        Me.tableConsultarMovimientosCaja = CType(MyBase.Tables("ConsultarMovimientosCaja"),ConsultarMovimientosCajaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConsultarMovimientosCaja) Is Nothing) Then
                Me.tableConsultarMovimientosCaja.InitVars
            End If
        End If
        Me.tableInfKilosCompMensualPorCliente = CType(MyBase.Tables("InfKilosCompMensualPorCliente"),InfKilosCompMensualPorClienteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfKilosCompMensualPorCliente) Is Nothing) Then
                Me.tableInfKilosCompMensualPorCliente.InitVars
            End If
        End If
        Me.tableInfVentasPorSubRubroProducto = CType(MyBase.Tables("InfVentasPorSubRubroProducto"),InfVentasPorSubRubroProductoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfVentasPorSubRubroProducto) Is Nothing) Then
                Me.tableInfVentasPorSubRubroProducto.InitVars
            End If
        End If
        Me.tableSueldosCategorias = CType(MyBase.Tables("SueldosCategorias"),SueldosCategoriasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSueldosCategorias) Is Nothing) Then
                Me.tableSueldosCategorias.InitVars
            End If
        End If
        Me.tablePosicionIVAVentas = CType(MyBase.Tables("PosicionIVAVentas"),PosicionIVAVentasDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePosicionIVAVentas) Is Nothing) Then
                Me.tablePosicionIVAVentas.InitVars
            End If
        End If
        Me.tablePosicionIVACompras = CType(MyBase.Tables("PosicionIVACompras"),PosicionIVAComprasDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePosicionIVACompras) Is Nothing) Then
                Me.tablePosicionIVACompras.InitVars
            End If
        End If
        Me.tableInfKilosCompMarcasPorCliente = CType(MyBase.Tables("InfKilosCompMarcasPorCliente"),InfKilosCompMarcasPorClienteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfKilosCompMarcasPorCliente) Is Nothing) Then
                Me.tableInfKilosCompMarcasPorCliente.InitVars
            End If
        End If
        Me.tableProductosListasPrecios = CType(MyBase.Tables("ProductosListasPrecios"),ProductosListasPreciosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProductosListasPrecios) Is Nothing) Then
                Me.tableProductosListasPrecios.InitVars
            End If
        End If
        Me.tableInfStockValorizado = CType(MyBase.Tables("InfStockValorizado"),InfStockValorizadoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfStockValorizado) Is Nothing) Then
                Me.tableInfStockValorizado.InitVars
            End If
        End If
        Me.tableCheques = CType(MyBase.Tables("Cheques"),ChequesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCheques) Is Nothing) Then
                Me.tableCheques.InitVars
            End If
        End If
        Me.tableResumenPorRubroProducto = CType(MyBase.Tables("ResumenPorRubroProducto"),ResumenPorRubroProductoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenPorRubroProducto) Is Nothing) Then
                Me.tableResumenPorRubroProducto.InitVars
            End If
        End If
        Me.tabledtPedido = CType(MyBase.Tables("dtPedido"),dtPedidoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtPedido) Is Nothing) Then
                Me.tabledtPedido.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DSReportes"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSReportes.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableZonasGeograficas = New ZonasGeograficasDataTable
        MyBase.Tables.Add(Me.tableZonasGeograficas)
        Me.tableCajas = New CajasDataTable
        MyBase.Tables.Add(Me.tableCajas)
        Me.tableBancos = New BancosDataTable
        MyBase.Tables.Add(Me.tableBancos)
        Me.tableStock = New StockDataTable
        MyBase.Tables.Add(Me.tableStock)
        Me.tableCCClientes = New CCClientesDataTable
        MyBase.Tables.Add(Me.tableCCClientes)
        Me.tableCCProv = New CCProvDataTable
        MyBase.Tables.Add(Me.tableCCProv)
        Me.tableVentas = New VentasDataTable
        MyBase.Tables.Add(Me.tableVentas)
        Me.tableCompras = New ComprasDataTable
        MyBase.Tables.Add(Me.tableCompras)
        Me.tableResumenPorComprobantes = New ResumenPorComprobantesDataTable
        MyBase.Tables.Add(Me.tableResumenPorComprobantes)
        Me.tableResumenPorCategoriaFiscal = New ResumenPorCategoriaFiscalDataTable
        MyBase.Tables.Add(Me.tableResumenPorCategoriaFiscal)
        Me.tableResumenPorRubro = New ResumenPorRubroDataTable
        MyBase.Tables.Add(Me.tableResumenPorRubro)
        Me.tableLibrosBancos = New LibrosBancosDataTable
        MyBase.Tables.Add(Me.tableLibrosBancos)
        Me.tableInfCobranzasRealizadasV = New InfCobranzasRealizadasVDataTable
        MyBase.Tables.Add(Me.tableInfCobranzasRealizadasV)
        Me.tableInfCobranzasRealizadasCC = New InfCobranzasRealizadasCCDataTable
        MyBase.Tables.Add(Me.tableInfCobranzasRealizadasCC)
        Me.tableInfVentasPorProductoCliente = New InfVentasPorProductoClienteDataTable
        MyBase.Tables.Add(Me.tableInfVentasPorProductoCliente)
        Me.tableInfResumenMovimDeProductos = New InfResumenMovimDeProductosDataTable
        MyBase.Tables.Add(Me.tableInfResumenMovimDeProductos)
        Me.tableConsultarMovimientosCaja = New ConsultarMovimientosCajaDataTable
        MyBase.Tables.Add(Me.tableConsultarMovimientosCaja)
        Me.tableInfKilosCompMensualPorCliente = New InfKilosCompMensualPorClienteDataTable
        MyBase.Tables.Add(Me.tableInfKilosCompMensualPorCliente)
        Me.tableInfVentasPorSubRubroProducto = New InfVentasPorSubRubroProductoDataTable
        MyBase.Tables.Add(Me.tableInfVentasPorSubRubroProducto)
        Me.tableSueldosCategorias = New SueldosCategoriasDataTable
        MyBase.Tables.Add(Me.tableSueldosCategorias)
        Me.tablePosicionIVAVentas = New PosicionIVAVentasDataTable
        MyBase.Tables.Add(Me.tablePosicionIVAVentas)
        Me.tablePosicionIVACompras = New PosicionIVAComprasDataTable
        MyBase.Tables.Add(Me.tablePosicionIVACompras)
        Me.tableInfKilosCompMarcasPorCliente = New InfKilosCompMarcasPorClienteDataTable
        MyBase.Tables.Add(Me.tableInfKilosCompMarcasPorCliente)
        Me.tableProductosListasPrecios = New ProductosListasPreciosDataTable
        MyBase.Tables.Add(Me.tableProductosListasPrecios)
        Me.tableInfStockValorizado = New InfStockValorizadoDataTable
        MyBase.Tables.Add(Me.tableInfStockValorizado)
        Me.tableCheques = New ChequesDataTable
        MyBase.Tables.Add(Me.tableCheques)
        Me.tableResumenPorRubroProducto = New ResumenPorRubroProductoDataTable
        MyBase.Tables.Add(Me.tableResumenPorRubroProducto)
        Me.tabledtPedido = New dtPedidoDataTable
        MyBase.Tables.Add(Me.tabledtPedido)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeZonasGeograficas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCajas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBancos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeStock() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCCClientes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCCProv() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVentas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCompras() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeResumenPorComprobantes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeResumenPorCategoriaFiscal() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeResumenPorRubro() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLibrosBancos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeInfCobranzasRealizadasV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeInfCobranzasRealizadasCC() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeInfVentasPorProductoCliente() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeInfResumenMovimDeProductos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConsultarMovimientosCaja() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeInfKilosCompMensualPorCliente() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeInfVentasPorSubRubroProducto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSueldosCategorias() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePosicionIVAVentas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePosicionIVACompras() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeInfKilosCompMarcasPorCliente() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeProductosListasPrecios() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeInfStockValorizado() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCheques() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeResumenPorRubroProducto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedtPedido() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DSReportes = New DSReportes
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ZonasGeograficasDataTable
        Inherits Global.System.Data.TypedTableBase(Of ZonasGeograficasRow)
        
        Private columnIdZonaGeografica As Global.System.Data.DataColumn
        
        Private columnNombreZonaGeografica As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ZonasGeograficas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ZonasGeograficasRowChanging As ZonasGeograficasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ZonasGeograficasRowChanged As ZonasGeograficasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ZonasGeograficasRowDeleting As ZonasGeograficasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ZonasGeograficasRowDeleted As ZonasGeograficasRowChangeEventHandler
        
    End Class
    
End Class
